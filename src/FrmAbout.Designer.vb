<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmAbout))
        Me.lblBanner = New System.Windows.Forms.Label
        Me.cmdOkay = New System.Windows.Forms.Button
        Me.lblText = New System.Windows.Forms.Label
        Me.lklAddress = New System.Windows.Forms.LinkLabel
        Me.pbxPayPal = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblBanner
        '
        Me.lblBanner.BackColor = System.Drawing.Color.Yellow
        Me.lblBanner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBanner.Font = New System.Drawing.Font("Zap Raygun V2.0", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanner.ForeColor = System.Drawing.Color.Red
        Me.lblBanner.Location = New System.Drawing.Point(30, 16)
        Me.lblBanner.Name = "lblBanner"
        Me.lblBanner.Size = New System.Drawing.Size(232, 32)
        Me.lblBanner.TabIndex = 0
        Me.lblBanner.Text = "EZ Nif Convert"
        Me.lblBanner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdOkay
        '
        Me.cmdOkay.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOkay.Font = New System.Drawing.Font("Zap Raygun V2.0", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOkay.Location = New System.Drawing.Point(109, 236)
        Me.cmdOkay.Name = "cmdOkay"
        Me.cmdOkay.TabIndex = 1
        Me.cmdOkay.Text = "OK"
        '
        'lblText
        '
        Me.lblText.Font = New System.Drawing.Font("Zap Raygun V2.0", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(48, 89)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(183, 80)
        Me.lblText.TabIndex = 2
        Me.lblText.Text = "©2005, Jane Doe dba Example Works™, except for Nif Convert, which" & _
            " is ©2005, Irrational Games, and for ChangeLighting, which is ©2005, toolsmith"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lklAddress
        '
        Me.lklAddress.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lklAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklAddress.LinkColor = System.Drawing.Color.Blue
        Me.lklAddress.Location = New System.Drawing.Point(74, 211)
        Me.lklAddress.Name = "lklAddress"
        Me.lklAddress.Size = New System.Drawing.Size(144, 16)
        Me.lklAddress.TabIndex = 3
        Me.lklAddress.TabStop = True
        Me.lklAddress.Text = "contact@eznif.example"
        Me.lklAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lklAddress.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'pbxPayPal
        '
        Me.pbxPayPal.Image = CType(resources.GetObject("pbxPayPal.Image"), System.Drawing.Image)
        Me.pbxPayPal.Location = New System.Drawing.Point(88, 178)
        Me.pbxPayPal.Name = "pbxPayPal"
        Me.pbxPayPal.Size = New System.Drawing.Size(112, 24)
        Me.pbxPayPal.TabIndex = 4
        Me.pbxPayPal.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Zap Raygun V2.0", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(88, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "V 2.0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(292, 277)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbxPayPal)
        Me.Controls.Add(Me.lklAddress)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.cmdOkay)
        Me.Controls.Add(Me.lblBanner)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAbout"
        Me.Text = "About EZ Nif Convert"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBanner As System.Windows.Forms.Label
    Friend WithEvents cmdOkay As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lklAddress As System.Windows.Forms.LinkLabel
    Friend WithEvents pbxPayPal As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
