''' <summary>
''' Second display for the scale value. Form1 keeps one shared instance (frm_View) and writes the
''' chosen Rx value into TextBoxX1 on every save.
''' </summary>
Public Class Form4_AddonDisplay

    ''' <summary>
    ''' Closing by the user only hides the window, so the shared instance can be shown again from
    ''' the menu.
    ''' </summary>
    Private Sub Form4_AddonDisplay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
