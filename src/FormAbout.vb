' Fills the about dialog with the main form's caption and version text and, when the license check
' passes, spreads the license value across four text boxes. The other two handlers close the
' dialog and open the vendor's web page.
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
#If TargetDB = "SQL" Then
Imports System.Data.SqlClient
#End If

Public Class FormAbout

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Form1.Text
        Me.TBVersion.Text = Form1.LBVersion.Text

        Dim mEtron As New ClassLicense20
        If mEtron.CheckLicenseFile Then
            'Daten auslesen
            Dim mKey As String = mEtron.Lic_Value

            'Lizenzcode splitten
            Dim sp() As String = mKey.Split("-"c)
            ' The value is split on hyphens. It needs at least four parts, or the missing index
            ' throws; any parts after the fourth are not shown.
            TBS1.Text = sp(0)
            TBS2.Text = sp(1)
            TBS3.Text = sp(2)
            TBS4.Text = sp(3)
        End If

    End Sub

    Private Sub ButtonX_ESC_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX_ESC.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.scale-vendor.example/waage1-de.htm")
    End Sub
End Class
