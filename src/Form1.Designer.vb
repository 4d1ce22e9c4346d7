<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtparser = New System.Windows.Forms.TextBox
        Me.optbeforeafter = New System.Windows.Forms.RadioButton
        Me.optword = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtbefore = New System.Windows.Forms.TextBox
        Me.txtafter = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.ofdialog = New System.Windows.Forms.OpenFileDialog
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Parser - 8 character max"
        '
        'txtparser
        '
        Me.txtparser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtparser.Location = New System.Drawing.Point(202, 108)
        Me.txtparser.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtparser.MaxLength = 8
        Me.txtparser.Name = "txtparser"
        Me.txtparser.Size = New System.Drawing.Size(89, 22)
        Me.txtparser.TabIndex = 2
        '
        'optbeforeafter
        '
        Me.optbeforeafter.AutoSize = True
        Me.optbeforeafter.Location = New System.Drawing.Point(22, 162)
        Me.optbeforeafter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optbeforeafter.Name = "optbeforeafter"
        Me.optbeforeafter.Size = New System.Drawing.Size(113, 21)
        Me.optbeforeafter.TabIndex = 3
        Me.optbeforeafter.TabStop = True
        Me.optbeforeafter.Text = "Before / After"
        Me.optbeforeafter.UseVisualStyleBackColor = True
        '
        'optword
        '
        Me.optword.AutoSize = True
        Me.optword.Location = New System.Drawing.Point(22, 186)
        Me.optword.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optword.Name = "optword"
        Me.optword.Size = New System.Drawing.Size(109, 21)
        Me.optword.TabIndex = 4
        Me.optword.TabStop = True
        Me.optword.Text = "Word / Email"
        Me.optword.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "EXTRACT STYLE"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txtbefore)
        Me.Frame2.Controls.Add(Me.txtafter)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Enabled = False
        Me.Frame2.Location = New System.Drawing.Point(22, 222)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame2.Size = New System.Drawing.Size(229, 80)
        Me.Frame2.TabIndex = 6
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Before and After"
        '
        'txtbefore
        '
        Me.txtbefore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbefore.Enabled = False
        Me.txtbefore.Location = New System.Drawing.Point(172, 20)
        Me.txtbefore.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtbefore.MaxLength = 2
        Me.txtbefore.Name = "txtbefore"
        Me.txtbefore.Size = New System.Drawing.Size(36, 22)
        Me.txtbefore.TabIndex = 3
        '
        'txtafter
        '
        Me.txtafter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtafter.Enabled = False
        Me.txtafter.Location = New System.Drawing.Point(172, 46)
        Me.txtafter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtafter.MaxLength = 2
        Me.txtafter.Name = "txtafter"
        Me.txtafter.Size = New System.Drawing.Size(36, 22)
        Me.txtafter.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(5, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Characters after 0 - 99"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(5, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Characters before 0 - 99"
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(66, 323)
        Me.Command1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(198, 31)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = "DO IT NOW"
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 358)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 17)
        Me.Label6.TabIndex = 8
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(334, 28)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadmeToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(133, 24)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(22, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 28)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "CHOOSE DATA IN"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ofdialog
        '
        Me.ofdialog.Filter = "Text files (*.txt)|*.txt"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(185, 46)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(137, 28)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "DATA OUT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(22, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(137, 28)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "PASTE DATA IN"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(334, 391)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.optword)
        Me.Controls.Add(Me.optbeforeafter)
        Me.Controls.Add(Me.txtparser)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Form1"
        Me.Text = "EXTRACTO"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtparser As System.Windows.Forms.TextBox
    Friend WithEvents optbeforeafter As System.Windows.Forms.RadioButton
    Friend WithEvents optword As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtbefore As System.Windows.Forms.TextBox
    Friend WithEvents txtafter As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ofdialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
