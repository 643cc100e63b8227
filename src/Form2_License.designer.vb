<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_License
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelPC = New System.Windows.Forms.Label()
        Me.TBRechner = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX_License = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelPC
        '
        Me.LabelPC.AutoSize = True
        Me.LabelPC.Location = New System.Drawing.Point(21, 209)
        Me.LabelPC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPC.Name = "LabelPC"
        Me.LabelPC.Size = New System.Drawing.Size(73, 17)
        Me.LabelPC.TabIndex = 77
        Me.LabelPC.Text = "Computer:"
        '
        'TBRechner
        '
        Me.TBRechner.Location = New System.Drawing.Point(209, 206)
        Me.TBRechner.Margin = New System.Windows.Forms.Padding(4)
        Me.TBRechner.Name = "TBRechner"
        Me.TBRechner.ReadOnly = True
        Me.TBRechner.Size = New System.Drawing.Size(177, 22)
        Me.TBRechner.TabIndex = 76
        Me.TBRechner.TabStop = False
        Me.TBRechner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxX_License)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 238)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(588, 66)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Produkt ID"
        '
        'Button4
        '
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(441, 20)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(125, 32)
        Me.Button4.TabIndex = 68
        Me.Button4.TabStop = False
        Me.Button4.Text = "t_IdSpeichern"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.BackColor = System.Drawing.Color.Yellow
        Me.LabelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.Location = New System.Drawing.Point(263, 40)
        Me.LabelTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(81, 58)
        Me.LabelTime.TabIndex = 78
        Me.LabelTime.Text = "30"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button1.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(209, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 49)
        Me.Button1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "Start!"
        '
        'TextBoxX_License
        '
        Me.TextBoxX_License.Border.Class = "TextBoxBorder"
        Me.TextBoxX_License.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_License.Location = New System.Drawing.Point(44, 26)
        Me.TextBoxX_License.Name = "TextBoxX_License"
        Me.TextBoxX_License.PreventEnterBeep = True
        Me.TextBoxX_License.Size = New System.Drawing.Size(390, 22)
        Me.TextBoxX_License.TabIndex = 80
        '
        'Form2_License
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(623, 321)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelPC)
        Me.Controls.Add(Me.TBRechner)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form2_License"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Starting Demo"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPC As System.Windows.Forms.Label
    Friend WithEvents TBRechner As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX_License As DevComponents.DotNetBar.Controls.TextBoxX
End Class
