''' <summary>
''' Handles license entry for the application, showing this PC's machine name and the program
''' version at load. Button4 checks the entered key and writes it only if it is valid; an invalid
''' key closes the form. On every close the license file is checked again, and the result sets
''' Form1's demo flag and the visibility of its demo panel. Timer1 counts WaitCtr down from 30 and
''' enables the green Button1, which closes the form, once it reaches zero.
''' </summary>
Public Class Form2_License
    Private WaitCtr As Int16 = 30

    Private Sub Form2_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Button4.Text = "Save ID"
        Me.Text += " " + Form1.LBVersion.Text
        TBRechner.Text = System.Environment.MachineName.ToString()
    End Sub

    Private Sub Form2_User_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim myDemoVer As Boolean
        Dim myLicense As New ClassLicense20
        If myLicense.CheckLicenseFile = False Then
            myDemoVer = True
        Else
            myDemoVer = False
        End If
        Form1.DemoVersion = myDemoVer
        Form1.PanelDemo.Visible = myDemoVer
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim myLicense As New ClassLicense20
        If myLicense.CheckLicenseValue(TextBoxX_License.Text) Then
            myLicense.WriteLicense(TextBoxX_License.Text)
            MessageBox.Show("License OK!", "ProductID")
            Me.GroupBox1.Enabled = False
        Else
            MessageBox.Show("License ERROR!" & vbCrLf & "Software in Demo Mode", "ProductID")
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        WaitCtr -= 1
        LabelTime.Text = WaitCtr.ToString
        LabelPC.Update()
        If WaitCtr <= 0 Then
            Button1.Enabled = True
            Button1.BackColor = Color.Lime
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
