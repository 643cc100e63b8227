<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SQL1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelConnection = New System.Windows.Forms.Label()
        Me.TextBoxConnection = New System.Windows.Forms.TextBox()
        Me.ButtonConnect = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonCancel = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'LabelConnection
        '
        Me.LabelConnection.AutoSize = True
        Me.LabelConnection.Location = New System.Drawing.Point(12, 15)
        Me.LabelConnection.Name = "LabelConnection"
        Me.LabelConnection.TabIndex = 0
        Me.LabelConnection.Text = "SQL Connection String:"
        '
        'TextBoxConnection
        '
        Me.TextBoxConnection.Location = New System.Drawing.Point(12, 38)
        Me.TextBoxConnection.Name = "TextBoxConnection"
        Me.TextBoxConnection.Size = New System.Drawing.Size(536, 20)
        Me.TextBoxConnection.TabIndex = 1
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(392, 70)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(75, 25)
        Me.ButtonConnect.TabIndex = 2
        Me.ButtonConnect.Text = "Connect"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(473, 70)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Cancel"
        '
        'Form_SQL1
        '
        Me.AcceptButton = Me.ButtonConnect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(560, 107)
        Me.Controls.Add(Me.LabelConnection)
        Me.Controls.Add(Me.TextBoxConnection)
        Me.Controls.Add(Me.ButtonConnect)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SQL1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SQL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelConnection As System.Windows.Forms.Label
    Friend WithEvents TextBoxConnection As System.Windows.Forms.TextBox
    Friend WithEvents ButtonConnect As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonCancel As DevComponents.DotNetBar.ButtonX
End Class
