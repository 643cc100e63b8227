<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAbout))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.TBS1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TBVersion = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.TBS2 = New System.Windows.Forms.TextBox
        Me.TBS3 = New System.Windows.Forms.TextBox
        Me.TBS4 = New System.Windows.Forms.TextBox
        Me.ButtonX_ESC = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Version:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Info / Updates:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(117, 175)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(286, 16)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.scale-vendor.example/waage1-de.htm"
        '
        'TBS1
        '
        Me.TBS1.Cursor = System.Windows.Forms.Cursors.No
        Me.TBS1.Enabled = False
        Me.TBS1.Location = New System.Drawing.Point(120, 130)
        Me.TBS1.Name = "TBS1"
        Me.TBS1.Size = New System.Drawing.Size(51, 20)
        Me.TBS1.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Produkt ID:"
        '
        'TBVersion
        '
        Me.TBVersion.Cursor = System.Windows.Forms.Cursors.No
        Me.TBVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBVersion.Location = New System.Drawing.Point(120, 83)
        Me.TBVersion.Name = "TBVersion"
        Me.TBVersion.ReadOnly = True
        Me.TBVersion.Size = New System.Drawing.Size(124, 22)
        Me.TBVersion.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(308, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "(c) Scale Vendor www.scale-vendor.example, DE-00000 Musterstadt"
        '
        'ReflectionLabel1
        '
        '
        '
        '
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.Location = New System.Drawing.Point(91, 10)
        Me.ReflectionLabel1.Margin = New System.Windows.Forms.Padding(2)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(262, 57)
        Me.ReflectionLabel1.TabIndex = 16
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i>PC Waage Win</i><font color=""#B02B2C"">Scale Vendor</font></font></b>"
        '
        'TBS2
        '
        Me.TBS2.Cursor = System.Windows.Forms.Cursors.No
        Me.TBS2.Enabled = False
        Me.TBS2.Location = New System.Drawing.Point(176, 130)
        Me.TBS2.Name = "TBS2"
        Me.TBS2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBS2.Size = New System.Drawing.Size(76, 20)
        Me.TBS2.TabIndex = 17
        '
        'TBS3
        '
        Me.TBS3.Cursor = System.Windows.Forms.Cursors.No
        Me.TBS3.Enabled = False
        Me.TBS3.Location = New System.Drawing.Point(257, 130)
        Me.TBS3.Name = "TBS3"
        Me.TBS3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBS3.Size = New System.Drawing.Size(76, 20)
        Me.TBS3.TabIndex = 18
        '
        'TBS4
        '
        Me.TBS4.Cursor = System.Windows.Forms.Cursors.No
        Me.TBS4.Enabled = False
        Me.TBS4.Location = New System.Drawing.Point(338, 130)
        Me.TBS4.Name = "TBS4"
        Me.TBS4.Size = New System.Drawing.Size(76, 20)
        Me.TBS4.TabIndex = 19
        '
        'ButtonX_ESC
        '
        Me.ButtonX_ESC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_ESC.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX_ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX_ESC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX_ESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_ESC.Image = CType(resources.GetObject("ButtonX_ESC.Image"), System.Drawing.Image)
        Me.ButtonX_ESC.Location = New System.Drawing.Point(0, 247)
        Me.ButtonX_ESC.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX_ESC.Name = "ButtonX_ESC"
        Me.ButtonX_ESC.Size = New System.Drawing.Size(446, 37)
        Me.ButtonX_ESC.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX_ESC.TabIndex = 0
        Me.ButtonX_ESC.TabStop = False
        Me.ButtonX_ESC.Text = "EXIT"
        '
        'FormAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.ButtonX_ESC
        Me.ClientSize = New System.Drawing.Size(446, 284)
        Me.Controls.Add(Me.ButtonX_ESC)
        Me.Controls.Add(Me.TBS4)
        Me.Controls.Add(Me.TBS3)
        Me.Controls.Add(Me.TBS2)
        Me.Controls.Add(Me.ReflectionLabel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBVersion)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBS1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "xxx"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TBS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents TBS2 As System.Windows.Forms.TextBox
    Friend WithEvents TBS3 As System.Windows.Forms.TextBox
    Friend WithEvents TBS4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX_ESC As DevComponents.DotNetBar.ButtonX
End Class
