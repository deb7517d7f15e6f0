Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.txtTest_Number = New System.Windows.Forms.TextBox
        Me.grpTest = New System.Windows.Forms.GroupBox
        Me.picIsValid = New System.Windows.Forms.PictureBox
        Me.labTest_Valid = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.labTest_Issuer = New System.Windows.Forms.Label
        Me.labTest_Industry = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdTest_Check = New System.Windows.Forms.Button
        Me.labTest_Number = New System.Windows.Forms.Label
        Me.grpGenerate = New System.Windows.Forms.GroupBox
        Me.cmdGenerateList = New System.Windows.Forms.Button
        Me.chkGenerate_ImmediatelyTest = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboGenerate_Issuer = New System.Windows.Forms.ComboBox
        Me.cmdGenerate_Generate = New System.Windows.Forms.Button
        Me.labGenerate_Number = New System.Windows.Forms.Label
        Me.txtGenerate_Number = New System.Windows.Forms.TextBox
        Me.stbStatus = New System.Windows.Forms.StatusStrip
        Me.tssGeneral = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssAbout = New System.Windows.Forms.ToolStripStatusLabel
        Me.Seperator1 = New BiQubic.Suite.Controls.Seperator
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.graTop = New BiQubic.Suite.Controls.GradientPanel
        Me.grpTest.SuspendLayout()
        CType(Me.picIsValid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGenerate.SuspendLayout()
        Me.stbStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTest_Number
        '
        Me.txtTest_Number.Location = New System.Drawing.Point(62, 21)
        Me.txtTest_Number.MaxLength = 64
        Me.txtTest_Number.Name = "txtTest_Number"
        Me.txtTest_Number.Size = New System.Drawing.Size(287, 21)
        Me.txtTest_Number.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.txtTest_Number, "Enter the credit card number you would like to test into here")
        '
        'grpTest
        '
        Me.grpTest.Controls.Add(Me.picIsValid)
        Me.grpTest.Controls.Add(Me.labTest_Valid)
        Me.grpTest.Controls.Add(Me.Label4)
        Me.grpTest.Controls.Add(Me.labTest_Issuer)
        Me.grpTest.Controls.Add(Me.labTest_Industry)
        Me.grpTest.Controls.Add(Me.Label2)
        Me.grpTest.Controls.Add(Me.Label1)
        Me.grpTest.Controls.Add(Me.cmdTest_Check)
        Me.grpTest.Controls.Add(Me.labTest_Number)
        Me.grpTest.Controls.Add(Me.txtTest_Number)
        Me.grpTest.Location = New System.Drawing.Point(7, 74)
        Me.grpTest.Name = "grpTest"
        Me.grpTest.Size = New System.Drawing.Size(439, 88)
        Me.grpTest.TabIndex = 1
        Me.grpTest.TabStop = False
        Me.grpTest.Text = "Test a Credit Card Number"
        '
        'picIsValid
        '
        Me.picIsValid.Image = Global.CreditCarder.My.Resources.Resources.unknown
        Me.picIsValid.Location = New System.Drawing.Point(374, 53)
        Me.picIsValid.Name = "picIsValid"
        Me.picIsValid.Size = New System.Drawing.Size(24, 24)
        Me.picIsValid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIsValid.TabIndex = 8
        Me.picIsValid.TabStop = False
        Me.ToolTip.SetToolTip(Me.picIsValid, "Is the tested credit card number valid?")
        '
        'labTest_Valid
        '
        Me.labTest_Valid.AutoSize = True
        Me.labTest_Valid.Location = New System.Drawing.Point(325, 58)
        Me.labTest_Valid.Name = "labTest_Valid"
        Me.labTest_Valid.Size = New System.Drawing.Size(19, 13)
        Me.labTest_Valid.TabIndex = 7
        Me.labTest_Valid.Text = "..."
        Me.ToolTip.SetToolTip(Me.labTest_Valid, "Is the tested credit card number valid?")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(285, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Valid:"
        Me.ToolTip.SetToolTip(Me.Label4, "Is the tested credit card number valid?")
        '
        'labTest_Issuer
        '
        Me.labTest_Issuer.AutoSize = True
        Me.labTest_Issuer.Location = New System.Drawing.Point(124, 64)
        Me.labTest_Issuer.Name = "labTest_Issuer"
        Me.labTest_Issuer.Size = New System.Drawing.Size(19, 13)
        Me.labTest_Issuer.TabIndex = 5
        Me.labTest_Issuer.Text = "..."
        Me.ToolTip.SetToolTip(Me.labTest_Issuer, "The issuer of this credit card number")
        '
        'labTest_Industry
        '
        Me.labTest_Industry.AutoSize = True
        Me.labTest_Industry.Location = New System.Drawing.Point(124, 49)
        Me.labTest_Industry.Name = "labTest_Industry"
        Me.labTest_Industry.Size = New System.Drawing.Size(19, 13)
        Me.labTest_Industry.TabIndex = 4
        Me.labTest_Industry.Text = "..."
        Me.ToolTip.SetToolTip(Me.labTest_Industry, "The industry this credit card number belongs to")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Issuer:"
        Me.ToolTip.SetToolTip(Me.Label2, "The issuer of this credit card number")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Industry:"
        Me.ToolTip.SetToolTip(Me.Label1, "The industry this credit card number belongs to")
        '
        'cmdTest_Check
        '
        Me.cmdTest_Check.Location = New System.Drawing.Point(351, 19)
        Me.cmdTest_Check.Name = "cmdTest_Check"
        Me.cmdTest_Check.Size = New System.Drawing.Size(75, 24)
        Me.cmdTest_Check.TabIndex = 1
        Me.cmdTest_Check.Text = "Test"
        Me.ToolTip.SetToolTip(Me.cmdTest_Check, "Test the entered credit card number")
        Me.cmdTest_Check.UseVisualStyleBackColor = True
        '
        'labTest_Number
        '
        Me.labTest_Number.AutoSize = True
        Me.labTest_Number.Location = New System.Drawing.Point(15, 24)
        Me.labTest_Number.Name = "labTest_Number"
        Me.labTest_Number.Size = New System.Drawing.Size(44, 13)
        Me.labTest_Number.TabIndex = 1
        Me.labTest_Number.Text = "Number"
        '
        'grpGenerate
        '
        Me.grpGenerate.Controls.Add(Me.cmdGenerateList)
        Me.grpGenerate.Controls.Add(Me.chkGenerate_ImmediatelyTest)
        Me.grpGenerate.Controls.Add(Me.Label5)
        Me.grpGenerate.Controls.Add(Me.cboGenerate_Issuer)
        Me.grpGenerate.Controls.Add(Me.cmdGenerate_Generate)
        Me.grpGenerate.Controls.Add(Me.labGenerate_Number)
        Me.grpGenerate.Controls.Add(Me.txtGenerate_Number)
        Me.grpGenerate.Location = New System.Drawing.Point(7, 170)
        Me.grpGenerate.Name = "grpGenerate"
        Me.grpGenerate.Size = New System.Drawing.Size(439, 80)
        Me.grpGenerate.TabIndex = 6
        Me.grpGenerate.TabStop = False
        Me.grpGenerate.Text = "Generate a Valid but Unusable Credit Card Number"
        '
        'cmdGenerateList
        '
        Me.cmdGenerateList.Location = New System.Drawing.Point(351, 43)
        Me.cmdGenerateList.Name = "cmdGenerateList"
        Me.cmdGenerateList.Size = New System.Drawing.Size(75, 24)
        Me.cmdGenerateList.TabIndex = 2
        Me.cmdGenerateList.Text = "List"
        Me.ToolTip.SetToolTip(Me.cmdGenerateList, "Generate a list of new credit card numbers using the selected Issuer")
        Me.cmdGenerateList.UseVisualStyleBackColor = True
        '
        'chkGenerate_ImmediatelyTest
        '
        Me.chkGenerate_ImmediatelyTest.AutoSize = True
        Me.chkGenerate_ImmediatelyTest.Checked = True
        Me.chkGenerate_ImmediatelyTest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGenerate_ImmediatelyTest.Location = New System.Drawing.Point(233, 48)
        Me.chkGenerate_ImmediatelyTest.Name = "chkGenerate_ImmediatelyTest"
        Me.chkGenerate_ImmediatelyTest.Size = New System.Drawing.Size(106, 17)
        Me.chkGenerate_ImmediatelyTest.TabIndex = 3
        Me.chkGenerate_ImmediatelyTest.Text = "Immediately test"
        Me.ToolTip.SetToolTip(Me.chkGenerate_ImmediatelyTest, "Place the newly generated number into the Test Number textbox above and automatic" & _
                "ally click Test")
        Me.chkGenerate_ImmediatelyTest.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Issuer"
        '
        'cboGenerate_Issuer
        '
        Me.cboGenerate_Issuer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGenerate_Issuer.FormattingEnabled = True
        Me.cboGenerate_Issuer.Location = New System.Drawing.Point(62, 45)
        Me.cboGenerate_Issuer.Name = "cboGenerate_Issuer"
        Me.cboGenerate_Issuer.Size = New System.Drawing.Size(165, 21)
        Me.cboGenerate_Issuer.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.cboGenerate_Issuer, "Select the issuer of the credit card number to be generated")
        '
        'cmdGenerate_Generate
        '
        Me.cmdGenerate_Generate.Location = New System.Drawing.Point(351, 19)
        Me.cmdGenerate_Generate.Name = "cmdGenerate_Generate"
        Me.cmdGenerate_Generate.Size = New System.Drawing.Size(75, 24)
        Me.cmdGenerate_Generate.TabIndex = 1
        Me.cmdGenerate_Generate.Text = "Generate"
        Me.ToolTip.SetToolTip(Me.cmdGenerate_Generate, "Generate a new credit card number using the selected Issuer")
        Me.cmdGenerate_Generate.UseVisualStyleBackColor = True
        '
        'labGenerate_Number
        '
        Me.labGenerate_Number.AutoSize = True
        Me.labGenerate_Number.Location = New System.Drawing.Point(15, 24)
        Me.labGenerate_Number.Name = "labGenerate_Number"
        Me.labGenerate_Number.Size = New System.Drawing.Size(44, 13)
        Me.labGenerate_Number.TabIndex = 1
        Me.labGenerate_Number.Text = "Number"
        '
        'txtGenerate_Number
        '
        Me.txtGenerate_Number.Location = New System.Drawing.Point(62, 21)
        Me.txtGenerate_Number.MaxLength = 64
        Me.txtGenerate_Number.Name = "txtGenerate_Number"
        Me.txtGenerate_Number.ReadOnly = True
        Me.txtGenerate_Number.Size = New System.Drawing.Size(287, 21)
        Me.txtGenerate_Number.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.txtGenerate_Number, "The generated credit card's number")
        '
        'stbStatus
        '
        Me.stbStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssGeneral, Me.tssAbout})
        Me.stbStatus.Location = New System.Drawing.Point(0, 257)
        Me.stbStatus.Name = "stbStatus"
        Me.stbStatus.Size = New System.Drawing.Size(453, 22)
        Me.stbStatus.TabIndex = 8
        '
        'tssGeneral
        '
        Me.tssGeneral.Image = Global.CreditCarder.My.Resources.Resources.information2
        Me.tssGeneral.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssGeneral.Name = "tssGeneral"
        Me.tssGeneral.Size = New System.Drawing.Size(382, 17)
        Me.tssGeneral.Spring = True
        Me.tssGeneral.Text = "Welcome to Credit Carder ..."
        Me.tssGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssAbout
        '
        Me.tssAbout.Image = Global.CreditCarder.My.Resources.Resources.about1
        Me.tssAbout.IsLink = True
        Me.tssAbout.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.tssAbout.Name = "tssAbout"
        Me.tssAbout.Size = New System.Drawing.Size(56, 17)
        Me.tssAbout.Text = "About"
        Me.tssAbout.ToolTipText = "Display application information"
        '
        'Seperator1
        '
        Me.Seperator1.Alignment = BiQubic.Suite.Controls.Seperator.AlignmentFlag.Left
        Me.Seperator1.BackColor = System.Drawing.SystemColors.Control
        Me.Seperator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seperator1.Location = New System.Drawing.Point(-32, 60)
        Me.Seperator1.Name = "Seperator1"
        Me.Seperator1.SeperatorStyle = BiQubic.Suite.Controls.Seperator.StyleFlag.Style1
        Me.Seperator1.Size = New System.Drawing.Size(545, 14)
        Me.Seperator1.TabIndex = 3
        Me.Seperator1.TextString = Nothing
        '
        'graTop
        '
        Me.graTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graTop.Body = "This application has been created to help with testing credit card validation syst" & _
            "ems and will obviously not generate usable credit card numbers."
        Me.graTop.BodyOffsetY = -6
        Me.graTop.BorderColor = System.Drawing.Color.Black
        Me.graTop.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graTop.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.DisplayBottomBorder = False
        Me.graTop.DisplayTopBorder = False
        Me.graTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graTop.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graTop.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.graTop.Image = CType(resources.GetObject("graTop.Image"), System.Drawing.Image)
        Me.graTop.ImageOffsetX = 8
        Me.graTop.ImageOffsetY = 6
        Me.graTop.LeftColor = System.Drawing.Color.Lavender
        Me.graTop.Location = New System.Drawing.Point(1, 0)
        Me.graTop.MiddleColor = System.Drawing.Color.DeepSkyBlue
        Me.graTop.Name = "graTop"
        Me.graTop.PanelStyle = BiQubic.Suite.Controls.GradientPanel.GradientStyle.Panel2
        Me.graTop.RightColor = System.Drawing.Color.Lavender
        Me.graTop.Size = New System.Drawing.Size(453, 68)
        Me.graTop.TabIndex = 2
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graTop.TextString = ""
        Me.graTop.Title = "Welcome to Credit Carder"
        Me.graTop.TitleBodyOffsetX = 74
        Me.graTop.TitleBodyOffsetY = 5
        Me.graTop.TitleFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graTop.VerticalAlignment = System.Drawing.StringAlignment.Center
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 279)
        Me.Controls.Add(Me.stbStatus)
        Me.Controls.Add(Me.grpGenerate)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.grpTest)
        Me.Controls.Add(Me.Seperator1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Credit Carder"
        Me.grpTest.ResumeLayout(False)
        Me.grpTest.PerformLayout()
        CType(Me.picIsValid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGenerate.ResumeLayout(False)
        Me.grpGenerate.PerformLayout()
        Me.stbStatus.ResumeLayout(False)
        Me.stbStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTest_Number As System.Windows.Forms.TextBox
    Friend WithEvents grpTest As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTest_Check As System.Windows.Forms.Button
    Friend WithEvents labTest_Number As System.Windows.Forms.Label
    Friend WithEvents labTest_Issuer As System.Windows.Forms.Label
    Friend WithEvents labTest_Industry As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labTest_Valid As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picIsValid As System.Windows.Forms.PictureBox
    Friend WithEvents graTop As BiQubic.Suite.Controls.GradientPanel
    Friend WithEvents Seperator1 As BiQubic.Suite.Controls.Seperator
    Friend WithEvents grpGenerate As System.Windows.Forms.GroupBox
    Friend WithEvents cmdGenerate_Generate As System.Windows.Forms.Button
    Friend WithEvents labGenerate_Number As System.Windows.Forms.Label
    Friend WithEvents txtGenerate_Number As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboGenerate_Issuer As System.Windows.Forms.ComboBox
    Friend WithEvents stbStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents chkGenerate_ImmediatelyTest As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tssGeneral As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssAbout As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdGenerateList As System.Windows.Forms.Button
End Class
End Namespace
