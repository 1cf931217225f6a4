Partial Class FrmEZNifConvert
    Inherits System.Windows.Forms.Form

    'The Form overrides dispose to clean up the component list.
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
    Friend WithEvents lblNifStart As System.Windows.Forms.Label
    Friend WithEvents txtNifStart As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseNif As System.Windows.Forms.Button
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents chkNewName As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeyframes As System.Windows.Forms.CheckBox
    Friend WithEvents txtNewName As System.Windows.Forms.TextBox
    Friend WithEvents lblNewName As System.Windows.Forms.Label
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mniFile As System.Windows.Forms.MenuItem
    Friend WithEvents mniHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mniAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mniExit As System.Windows.Forms.MenuItem
    Friend WithEvents lblNewFolder As System.Windows.Forms.Label
    Friend WithEvents txtNewFolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseNewFolder As System.Windows.Forms.Button
    Friend WithEvents chkNewFolder As System.Windows.Forms.CheckBox
    Friend WithEvents cmdBrowseKeyframes As System.Windows.Forms.Button
    Friend WithEvents txtKeyframes As System.Windows.Forms.TextBox
    Friend WithEvents lblKeyframes As System.Windows.Forms.Label
    Friend WithEvents cmdConvert As System.Windows.Forms.Button
    Friend WithEvents fbdNewFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ofdNifStart As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ofdKeyframes As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkLight As System.Windows.Forms.CheckBox
    Friend WithEvents mniFaq As System.Windows.Forms.MenuItem
    Friend WithEvents mniTools As System.Windows.Forms.MenuItem
    Friend WithEvents mniList As System.Windows.Forms.MenuItem
    Friend WithEvents mniFolder As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEZNifConvert))
        Me.fbdNewFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.ofdNifStart = New System.Windows.Forms.OpenFileDialog
        Me.lblNifStart = New System.Windows.Forms.Label
        Me.lblNewFolder = New System.Windows.Forms.Label
        Me.txtNifStart = New System.Windows.Forms.TextBox
        Me.txtNewFolder = New System.Windows.Forms.TextBox
        Me.cmdBrowseNif = New System.Windows.Forms.Button
        Me.cmdBrowseNewFolder = New System.Windows.Forms.Button
        Me.chkNewFolder = New System.Windows.Forms.CheckBox
        Me.cmdConvert = New System.Windows.Forms.Button
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblRed = New System.Windows.Forms.Label
        Me.chkNewName = New System.Windows.Forms.CheckBox
        Me.chkKeyframes = New System.Windows.Forms.CheckBox
        Me.cmdBrowseKeyframes = New System.Windows.Forms.Button
        Me.txtKeyframes = New System.Windows.Forms.TextBox
        Me.lblKeyframes = New System.Windows.Forms.Label
        Me.txtNewName = New System.Windows.Forms.TextBox
        Me.lblNewName = New System.Windows.Forms.Label
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mniFile = New System.Windows.Forms.MenuItem
        Me.mniExit = New System.Windows.Forms.MenuItem
        Me.mniTools = New System.Windows.Forms.MenuItem
        Me.mniList = New System.Windows.Forms.MenuItem
        Me.mniFolder = New System.Windows.Forms.MenuItem
        Me.mniHelp = New System.Windows.Forms.MenuItem
        Me.mniAbout = New System.Windows.Forms.MenuItem
        Me.mniFaq = New System.Windows.Forms.MenuItem
        Me.ofdKeyframes = New System.Windows.Forms.OpenFileDialog
        Me.chkLight = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'ofdNifStart
        '
        Me.ofdNifStart.DefaultExt = "*.nif"
        Me.ofdNifStart.Filter = "NetImmerse / Gamebryo shape format | *.nif"
        '
        'lblNifStart
        '
        Me.lblNifStart.BackColor = System.Drawing.Color.Yellow
        Me.lblNifStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNifStart.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNifStart.ForeColor = System.Drawing.Color.Black
        Me.lblNifStart.Location = New System.Drawing.Point(16, 64)
        Me.lblNifStart.Name = "lblNifStart"
        Me.lblNifStart.Size = New System.Drawing.Size(256, 32)
        Me.lblNifStart.TabIndex = 0
        Me.lblNifStart.Text = "Browse to the nif to be converted."
        Me.lblNifStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewFolder
        '
        Me.lblNewFolder.BackColor = System.Drawing.Color.Yellow
        Me.lblNewFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNewFolder.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewFolder.Location = New System.Drawing.Point(16, 208)
        Me.lblNewFolder.Name = "lblNewFolder"
        Me.lblNewFolder.Size = New System.Drawing.Size(256, 32)
        Me.lblNewFolder.TabIndex = 1
        Me.lblNewFolder.Text = "Browse to the new folder"
        Me.lblNewFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewFolder.Visible = False
        '
        'txtNifStart
        '
        Me.txtNifStart.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNifStart.Location = New System.Drawing.Point(16, 104)
        Me.txtNifStart.Name = "txtNifStart"
        Me.txtNifStart.Size = New System.Drawing.Size(384, 23)
        Me.txtNifStart.TabIndex = 2
        Me.txtNifStart.Text = ""
        '
        'txtNewFolder
        '
        Me.txtNewFolder.Enabled = False
        Me.txtNewFolder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewFolder.Location = New System.Drawing.Point(16, 248)
        Me.txtNewFolder.Name = "txtNewFolder"
        Me.txtNewFolder.Size = New System.Drawing.Size(384, 23)
        Me.txtNewFolder.TabIndex = 3
        Me.txtNewFolder.Text = ""
        '
        'cmdBrowseNif
        '
        Me.cmdBrowseNif.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseNif.Location = New System.Drawing.Point(416, 104)
        Me.cmdBrowseNif.Name = "cmdBrowseNif"
        Me.cmdBrowseNif.TabIndex = 4
        Me.cmdBrowseNif.Text = "Browse"
        '
        'cmdBrowseNewFolder
        '
        Me.cmdBrowseNewFolder.Enabled = False
        Me.cmdBrowseNewFolder.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseNewFolder.Location = New System.Drawing.Point(416, 248)
        Me.cmdBrowseNewFolder.Name = "cmdBrowseNewFolder"
        Me.cmdBrowseNewFolder.TabIndex = 5
        Me.cmdBrowseNewFolder.Text = "Browse"
        '
        'chkNewFolder
        '
        Me.chkNewFolder.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewFolder.Location = New System.Drawing.Point(296, 208)
        Me.chkNewFolder.Name = "chkNewFolder"
        Me.chkNewFolder.Size = New System.Drawing.Size(200, 32)
        Me.chkNewFolder.TabIndex = 6
        Me.chkNewFolder.Text = "Check here if you want to save to a new folder"
        '
        'cmdConvert
        '
        Me.cmdConvert.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvert.Location = New System.Drawing.Point(512, 208)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(104, 88)
        Me.cmdConvert.TabIndex = 7
        Me.cmdConvert.Text = "Convert!"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Yellow
        Me.lblWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWarning.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Black
        Me.lblWarning.Location = New System.Drawing.Point(144, 8)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(472, 48)
        Me.lblWarning.TabIndex = 8
        Me.lblWarning.Text = "This EZ Nif Convert Wrapper does not transmit the error messages or success messa" & _
        "ges of the original Nif Convert.  You will have to test the mesh to see if the co" & _
        "nversion worked properly."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRed
        '
        Me.lblRed.Font = New System.Drawing.Font("Zap Raygun V2.0", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRed.ForeColor = System.Drawing.Color.Red
        Me.lblRed.Location = New System.Drawing.Point(24, 16)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(112, 32)
        Me.lblRed.TabIndex = 9
        Me.lblRed.Text = "Warning:"
        Me.lblRed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkNewName
        '
        Me.chkNewName.BackColor = System.Drawing.SystemColors.Control
        Me.chkNewName.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNewName.Location = New System.Drawing.Point(288, 64)
        Me.chkNewName.Name = "chkNewName"
        Me.chkNewName.Size = New System.Drawing.Size(208, 32)
        Me.chkNewName.TabIndex = 10
        Me.chkNewName.Text = "Check here if you want to change the name of the nif"
        '
        'chkKeyframes
        '
        Me.chkKeyframes.Checked = True
        Me.chkKeyframes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeyframes.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKeyframes.Location = New System.Drawing.Point(288, 136)
        Me.chkKeyframes.Name = "chkKeyframes"
        Me.chkKeyframes.Size = New System.Drawing.Size(208, 32)
        Me.chkKeyframes.TabIndex = 14
        Me.chkKeyframes.Text = "Check here if you want to convert the keyframes"
        '
        'cmdBrowseKeyframes
        '
        Me.cmdBrowseKeyframes.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseKeyframes.Location = New System.Drawing.Point(416, 176)
        Me.cmdBrowseKeyframes.Name = "cmdBrowseKeyframes"
        Me.cmdBrowseKeyframes.TabIndex = 13
        Me.cmdBrowseKeyframes.Text = "Browse"
        '
        'txtKeyframes
        '
        Me.txtKeyframes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyframes.Location = New System.Drawing.Point(16, 176)
        Me.txtKeyframes.Name = "txtKeyframes"
        Me.txtKeyframes.Size = New System.Drawing.Size(384, 23)
        Me.txtKeyframes.TabIndex = 12
        Me.txtKeyframes.Text = ""
        '
        'lblKeyframes
        '
        Me.lblKeyframes.BackColor = System.Drawing.Color.Yellow
        Me.lblKeyframes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeyframes.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyframes.ForeColor = System.Drawing.Color.Black
        Me.lblKeyframes.Location = New System.Drawing.Point(16, 136)
        Me.lblKeyframes.Name = "lblKeyframes"
        Me.lblKeyframes.Size = New System.Drawing.Size(256, 32)
        Me.lblKeyframes.TabIndex = 11
        Me.lblKeyframes.Text = "Browse to the Keyframes"
        Me.lblKeyframes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewName
        '
        Me.txtNewName.Enabled = False
        Me.txtNewName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewName.Location = New System.Drawing.Point(512, 104)
        Me.txtNewName.Name = "txtNewName"
        Me.txtNewName.TabIndex = 16
        Me.txtNewName.Text = ""
        '
        'lblNewName
        '
        Me.lblNewName.BackColor = System.Drawing.Color.Yellow
        Me.lblNewName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNewName.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewName.ForeColor = System.Drawing.Color.Black
        Me.lblNewName.Location = New System.Drawing.Point(512, 64)
        Me.lblNewName.Name = "lblNewName"
        Me.lblNewName.Size = New System.Drawing.Size(104, 32)
        Me.lblNewName.TabIndex = 15
        Me.lblNewName.Text = "New File Name"
        Me.lblNewName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewName.Visible = False
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniFile, Me.mniTools, Me.mniHelp})
        '
        'mniFile
        '
        Me.mniFile.Index = 0
        Me.mniFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniExit})
        Me.mniFile.Text = "&File"
        '
        'mniExit
        '
        Me.mniExit.Index = 0
        Me.mniExit.Text = "E&xit"
        '
        'mniTools
        '
        Me.mniTools.Index = 1
        Me.mniTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniList, Me.mniFolder})
        Me.mniTools.Text = "&Tools"
        '
        'mniList
        '
        Me.mniList.Index = 0
        Me.mniList.Text = "&List Convert"
        '
        'mniFolder
        '
        Me.mniFolder.Index = 1
        Me.mniFolder.Text = "Subfol&der Convert"
        '
        'mniHelp
        '
        Me.mniHelp.Index = 2
        Me.mniHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniAbout, Me.mniFaq})
        Me.mniHelp.Text = "&Help"
        '
        'mniAbout
        '
        Me.mniAbout.Index = 0
        Me.mniAbout.Text = "&About EZ Nif Convert"
        '
        'mniFaq
        '
        Me.mniFaq.Index = 1
        Me.mniFaq.Text = "FA&Q"
        '
        'ofdKeyframes
        '
        Me.ofdKeyframes.DefaultExt = "*.kf"
        Me.ofdKeyframes.Filter = "NetImmerse / Gamebryo motion format | *.kf"
        '
        'chkLight
        '
        Me.chkLight.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkLight.Checked = True
        Me.chkLight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLight.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLight.Location = New System.Drawing.Point(504, 136)
        Me.chkLight.Name = "chkLight"
        Me.chkLight.Size = New System.Drawing.Size(120, 64)
        Me.chkLight.TabIndex = 17
        Me.chkLight.Text = "Check here to brighten the lighting values"
        '
        'FrmEZNifConvert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 313)
        Me.Controls.Add(Me.chkLight)
        Me.Controls.Add(Me.txtNewName)
        Me.Controls.Add(Me.lblNewName)
        Me.Controls.Add(Me.chkKeyframes)
        Me.Controls.Add(Me.cmdBrowseKeyframes)
        Me.Controls.Add(Me.txtKeyframes)
        Me.Controls.Add(Me.lblKeyframes)
        Me.Controls.Add(Me.chkNewName)
        Me.Controls.Add(Me.lblRed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.cmdConvert)
        Me.Controls.Add(Me.chkNewFolder)
        Me.Controls.Add(Me.cmdBrowseNewFolder)
        Me.Controls.Add(Me.cmdBrowseNif)
        Me.Controls.Add(Me.txtNewFolder)
        Me.Controls.Add(Me.txtNifStart)
        Me.Controls.Add(Me.lblNewFolder)
        Me.Controls.Add(Me.lblNifStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "FrmEZNifConvert"
        Me.Text = "EZ Nif Convert"
        Me.ResumeLayout(False)

    End Sub

End Class
