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
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picBottomAd = New System.Windows.Forms.PictureBox()
        Me.picRightAd = New System.Windows.Forms.PictureBox()
        Me.picLeftAd = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtCallToAction = New System.Windows.Forms.TextBox()
        Me.lblCallToAction = New System.Windows.Forms.Label()
        Me.txtConclusion = New System.Windows.Forms.TextBox()
        Me.lblConclusion = New System.Windows.Forms.Label()
        Me.txtSubheadings = New System.Windows.Forms.TextBox()
        Me.lblSubheadings = New System.Windows.Forms.Label()
        Me.txtIntroduction = New System.Windows.Forms.TextBox()
        Me.lblIntroduction = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.LightGreen
        Me.btnGenerate.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.btnGenerate.Location = New System.Drawing.Point(300, 455)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(133, 36)
        Me.btnGenerate.TabIndex = 5
        Me.btnGenerate.Text = "GENERATE"
        Me.btnGenerate.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExampleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1089, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExampleToolStripMenuItem
        '
        Me.ExampleToolStripMenuItem.Name = "ExampleToolStripMenuItem"
        Me.ExampleToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ExampleToolStripMenuItem.Text = "Example"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'picBottomAd
        '
        Me.picBottomAd.Location = New System.Drawing.Point(181, 545)
        Me.picBottomAd.Name = "picBottomAd"
        Me.picBottomAd.Size = New System.Drawing.Size(728, 90)
        Me.picBottomAd.TabIndex = 438
        Me.picBottomAd.TabStop = False
        '
        'picRightAd
        '
        Me.picRightAd.Location = New System.Drawing.Point(919, 35)
        Me.picRightAd.Name = "picRightAd"
        Me.picRightAd.Size = New System.Drawing.Size(160, 600)
        Me.picRightAd.TabIndex = 439
        Me.picRightAd.TabStop = False
        '
        'picLeftAd
        '
        Me.picLeftAd.Location = New System.Drawing.Point(11, 35)
        Me.picLeftAd.Name = "picLeftAd"
        Me.picLeftAd.Size = New System.Drawing.Size(160, 600)
        Me.picLeftAd.TabIndex = 440
        Me.picLeftAd.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtCallToAction)
        Me.pnlMain.Controls.Add(Me.lblCallToAction)
        Me.pnlMain.Controls.Add(Me.txtConclusion)
        Me.pnlMain.Controls.Add(Me.lblConclusion)
        Me.pnlMain.Controls.Add(Me.txtSubheadings)
        Me.pnlMain.Controls.Add(Me.lblSubheadings)
        Me.pnlMain.Controls.Add(Me.txtIntroduction)
        Me.pnlMain.Controls.Add(Me.lblIntroduction)
        Me.pnlMain.Controls.Add(Me.txtTitle)
        Me.pnlMain.Controls.Add(Me.lblTitle)
        Me.pnlMain.Controls.Add(Me.btnGenerate)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(181, 34)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(728, 510)
        Me.pnlMain.TabIndex = 441
        '
        'txtCallToAction
        '
        Me.txtCallToAction.Location = New System.Drawing.Point(49, 379)
        Me.txtCallToAction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCallToAction.Multiline = True
        Me.txtCallToAction.Name = "txtCallToAction"
        Me.txtCallToAction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCallToAction.Size = New System.Drawing.Size(633, 58)
        Me.txtCallToAction.TabIndex = 4
        '
        'lblCallToAction
        '
        Me.lblCallToAction.AutoSize = True
        Me.lblCallToAction.Location = New System.Drawing.Point(46, 358)
        Me.lblCallToAction.Name = "lblCallToAction"
        Me.lblCallToAction.Size = New System.Drawing.Size(99, 17)
        Me.lblCallToAction.TabIndex = 27
        Me.lblCallToAction.Text = "Call To Action:"
        '
        'txtConclusion
        '
        Me.txtConclusion.Location = New System.Drawing.Point(49, 293)
        Me.txtConclusion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtConclusion.Multiline = True
        Me.txtConclusion.Name = "txtConclusion"
        Me.txtConclusion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConclusion.Size = New System.Drawing.Size(633, 58)
        Me.txtConclusion.TabIndex = 3
        '
        'lblConclusion
        '
        Me.lblConclusion.AutoSize = True
        Me.lblConclusion.Location = New System.Drawing.Point(46, 272)
        Me.lblConclusion.Name = "lblConclusion"
        Me.lblConclusion.Size = New System.Drawing.Size(85, 17)
        Me.lblConclusion.TabIndex = 25
        Me.lblConclusion.Text = "Conclusion:"
        '
        'txtSubheadings
        '
        Me.txtSubheadings.Location = New System.Drawing.Point(49, 207)
        Me.txtSubheadings.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSubheadings.Multiline = True
        Me.txtSubheadings.Name = "txtSubheadings"
        Me.txtSubheadings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSubheadings.Size = New System.Drawing.Size(633, 58)
        Me.txtSubheadings.TabIndex = 2
        '
        'lblSubheadings
        '
        Me.lblSubheadings.AutoSize = True
        Me.lblSubheadings.Location = New System.Drawing.Point(46, 186)
        Me.lblSubheadings.Name = "lblSubheadings"
        Me.lblSubheadings.Size = New System.Drawing.Size(97, 17)
        Me.lblSubheadings.TabIndex = 23
        Me.lblSubheadings.Text = "Subheadings:"
        '
        'txtIntroduction
        '
        Me.txtIntroduction.Location = New System.Drawing.Point(49, 121)
        Me.txtIntroduction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIntroduction.Multiline = True
        Me.txtIntroduction.Name = "txtIntroduction"
        Me.txtIntroduction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIntroduction.Size = New System.Drawing.Size(633, 58)
        Me.txtIntroduction.TabIndex = 1
        '
        'lblIntroduction
        '
        Me.lblIntroduction.AutoSize = True
        Me.lblIntroduction.Location = New System.Drawing.Point(46, 100)
        Me.lblIntroduction.Name = "lblIntroduction"
        Me.lblIntroduction.Size = New System.Drawing.Size(87, 17)
        Me.lblIntroduction.TabIndex = 21
        Me.lblIntroduction.Text = "Introduction:"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(49, 35)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTitle.Multiline = True
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTitle.Size = New System.Drawing.Size(633, 58)
        Me.txtTitle.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(46, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(38, 17)
        Me.lblTitle.TabIndex = 19
        Me.lblTitle.Text = "Title:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.picLeftAd)
        Me.Controls.Add(Me.picRightAd)
        Me.Controls.Add(Me.picBottomAd)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blog Assistant"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnGenerate As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents picBottomAd As PictureBox
    Friend WithEvents picRightAd As PictureBox
    Friend WithEvents picLeftAd As PictureBox
    Friend WithEvents pnlMain As Panel
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents lblTitle As Label
    Friend WithEvents txtCallToAction As TextBox
    Friend WithEvents lblCallToAction As Label
    Friend WithEvents txtConclusion As TextBox
    Friend WithEvents lblConclusion As Label
    Friend WithEvents txtSubheadings As TextBox
    Friend WithEvents lblSubheadings As Label
    Friend WithEvents txtIntroduction As TextBox
    Friend WithEvents lblIntroduction As Label
    Friend WithEvents ExampleToolStripMenuItem As ToolStripMenuItem
End Class
