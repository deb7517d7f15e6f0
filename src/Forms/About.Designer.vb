Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.labVersion = New System.Windows.Forms.Label
        Me.labDisclaimer = New System.Windows.Forms.Label
        Me.labCompilationDate = New System.Windows.Forms.Label
        Me.labPurpose = New System.Windows.Forms.Label
        Me.lnkSoftware = New System.Windows.Forms.LinkLabel
        Me.picPayPal = New System.Windows.Forms.PictureBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.graBkg = New BiQubic.Suite.Controls.GradientPanel
        CType(Me.picPayPal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.graBkg.SuspendLayout()
        Me.SuspendLayout()
        '
        'lnkWebsite
        '
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(265, 182)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(184, 13)
        Me.lnkWebsite.TabIndex = 0
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "www.softwareauthor.example"
        Me.lnkWebsite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labVersion
        '
        Me.labVersion.AutoSize = True
        Me.labVersion.BackColor = System.Drawing.Color.Transparent
        Me.labVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVersion.Location = New System.Drawing.Point(80, 12)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(88, 14)
        Me.labVersion.TabIndex = 3
        Me.labVersion.Text = "Credit Carder"
        '
        'labDisclaimer
        '
        Me.labDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.labDisclaimer.Location = New System.Drawing.Point(80, 31)
        Me.labDisclaimer.Name = "labDisclaimer"
        Me.labDisclaimer.Size = New System.Drawing.Size(375, 57)
        Me.labDisclaimer.TabIndex = 4
        Me.labDisclaimer.Text = resources.GetString("labDisclaimer.Text")
        '
        'labCompilationDate
        '
        Me.labCompilationDate.BackColor = System.Drawing.Color.Transparent
        Me.labCompilationDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCompilationDate.Location = New System.Drawing.Point(265, 13)
        Me.labCompilationDate.Name = "labCompilationDate"
        Me.labCompilationDate.Size = New System.Drawing.Size(184, 13)
        Me.labCompilationDate.TabIndex = 5
        Me.labCompilationDate.Text = "6th May, 2008."
        Me.labCompilationDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPurpose
        '
        Me.labPurpose.BackColor = System.Drawing.Color.Transparent
        Me.labPurpose.Location = New System.Drawing.Point(80, 91)
        Me.labPurpose.Name = "labPurpose"
        Me.labPurpose.Size = New System.Drawing.Size(375, 71)
        Me.labPurpose.TabIndex = 6
        Me.labPurpose.Text = resources.GetString("labPurpose.Text")
        '
        'lnkSoftware
        '
        Me.lnkSoftware.BackColor = System.Drawing.Color.Transparent
        Me.lnkSoftware.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkSoftware.Location = New System.Drawing.Point(266, 195)
        Me.lnkSoftware.Name = "lnkSoftware"
        Me.lnkSoftware.Size = New System.Drawing.Size(183, 13)
        Me.lnkSoftware.TabIndex = 1
        Me.lnkSoftware.TabStop = True
        Me.lnkSoftware.Text = "software.softwareauthor.example"
        Me.lnkSoftware.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picPayPal
        '
        Me.picPayPal.BackColor = System.Drawing.Color.Transparent
        Me.picPayPal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPayPal.Image = Global.CreditCarder.My.Resources.Resources.PayPal
        Me.picPayPal.Location = New System.Drawing.Point(83, 177)
        Me.picPayPal.Name = "picPayPal"
        Me.picPayPal.Size = New System.Drawing.Size(62, 31)
        Me.picPayPal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPayPal.TabIndex = 17
        Me.picPayPal.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(10, 12)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(64, 64)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'graBkg
        '
        Me.graBkg.Body = ""
        Me.graBkg.BorderColor = System.Drawing.Color.Black
        Me.graBkg.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBkg.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Controls.Add(Me.picLogo)
        Me.graBkg.Controls.Add(Me.labCompilationDate)
        Me.graBkg.Controls.Add(Me.lnkSoftware)
        Me.graBkg.Controls.Add(Me.picPayPal)
        Me.graBkg.Controls.Add(Me.labVersion)
        Me.graBkg.Controls.Add(Me.lnkWebsite)
        Me.graBkg.Controls.Add(Me.labDisclaimer)
        Me.graBkg.Controls.Add(Me.labPurpose)
        Me.graBkg.DisplayBottomBorder = False
        Me.graBkg.DisplayTopBorder = False
        Me.graBkg.Dock = System.Windows.Forms.DockStyle.None
        Me.graBkg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBkg.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graBkg.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.graBkg.Image = Nothing
        Me.graBkg.ImageOffsetX = 2
        Me.graBkg.ImageOffsetY = 6
        Me.graBkg.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Location = New System.Drawing.Point(0, 0)
        Me.graBkg.MiddleColor = System.Drawing.SystemColors.AppWorkspace
        Me.graBkg.Name = "graBkg"
        Me.graBkg.RightColor = System.Drawing.SystemColors.Control
        Me.graBkg.Size = New System.Drawing.Size(467, 228)
        Me.graBkg.TabIndex = 0
        Me.graBkg.Text3D = False
        Me.graBkg.TextColor = System.Drawing.Color.Black
        Me.graBkg.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graBkg.TextString = ""
        Me.graBkg.Title = ""
        Me.graBkg.TitleBodyOffsetX = 74
        Me.graBkg.TitleBodyOffsetY = 10
        Me.graBkg.TitleFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.graBkg.VerticalAlignment = System.Drawing.StringAlignment.Center
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 225)
        Me.Controls.Add(Me.graBkg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        CType(Me.picPayPal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.graBkg.ResumeLayout(False)
        Me.graBkg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents graBkg As BiQubic.Suite.Controls.GradientPanel
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labDisclaimer As System.Windows.Forms.Label
    Friend WithEvents labCompilationDate As System.Windows.Forms.Label
    Friend WithEvents labPurpose As System.Windows.Forms.Label
    Friend WithEvents lnkSoftware As System.Windows.Forms.LinkLabel
    Friend WithEvents picPayPal As System.Windows.Forms.PictureBox
End Class
End Namespace
