''' <summary>
''' Product ID of this computer: four dash-separated parts, the last one a check code over the
''' first three and the computer name. The ID is kept encrypted in Form1.FileSerialNo.
''' </summary>
Public Class ClassLicense20

    ''' <summary>
    ''' The product ID read by the last CheckLicenseFile.
    ''' </summary>
    Public Lic_Value As String = ""

    ''' <summary>
    ''' True only when the licence file exists, decrypts and holds a valid ID for this computer.
    ''' </summary>
    Public Function CheckLicenseFile() As Boolean
        If Not IO.File.Exists(Form1.FileSerialNo) Then Return False
        Try
            Lic_Value = DecryptData(Form1.FileSerialNoDigits, Form1.FileSerialNo)
        Catch ex As Exception
            Return False
        End Try
        Return CheckLicenseValue(Lic_Value)
    End Function

    Public Function CheckLicenseValue(ByVal myValue As String) As Boolean
        Dim sp() As String = myValue.Trim.ToUpper.Split("-"c)
        If sp.Length <> 4 OrElse sp(0) = "" OrElse sp(1) = "" OrElse sp(2) = "" Then Return False
        Using md5 As New Security.Cryptography.MD5CryptoServiceProvider
            Dim hash() As Byte = md5.ComputeHash(Text.Encoding.UTF8.GetBytes(Environment.MachineName.ToUpper & ":" & sp(0) & sp(1) & sp(2)))
            Return sp(3) = BitConverter.ToString(hash, 0, 3).Replace("-", "")
        End Using
    End Function

    Public Sub WriteLicense(ByVal myValue As String)
        EncryptData(myValue.Trim.ToUpper, Form1.FileSerialNoDigits, Form1.FileSerialNo)
    End Sub
End Class
