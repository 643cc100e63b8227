''' <summary>
''' Input dialog. The caller may prefill TextBox1, calls start with the prompt and reads
''' DialogResult afterwards to tell OK from Cancel.
''' </summary>
Public Class Form_Input_Box

    ''' <summary>
    ''' Shows the prompt modally and returns the typed text, or an empty string when cancelled.
    ''' </summary>
    Public Function start(ByVal myPrompt As String) As String
        LabelPrompt.Text = myPrompt
        If ShowDialog() = Windows.Forms.DialogResult.OK Then Return TextBox1.Text
        Return ""
    End Function
End Class
