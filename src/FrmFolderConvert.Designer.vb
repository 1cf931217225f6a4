Partial Class FrmFolderConvert
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkKeys As System.Windows.Forms.CheckBox
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents cmdBrowseStart As System.Windows.Forms.Button
    Friend WithEvents mniFile As System.Windows.Forms.MenuItem
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents cmdConvert As System.Windows.Forms.Button
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStartFolder As System.Windows.Forms.TextBox
    Friend WithEvents mniHelp As System.Windows.Forms.MenuItem
    Friend WithEvents txtEndFolder As System.Windows.Forms.TextBox
    Friend WithEvents mniAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mniList As System.Windows.Forms.MenuItem
    Friend WithEvents chkNewFolder As System.Windows.Forms.CheckBox
    Friend WithEvents mniIndividual As System.Windows.Forms.MenuItem
    Friend WithEvents lblEndFolder As System.Windows.Forms.Label
    Friend WithEvents fbdEnd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents fbdStart As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkLight As System.Windows.Forms.CheckBox
    Friend WithEvents mniExit As System.Windows.Forms.MenuItem
    Friend WithEvents cmdBrowseEnd As System.Windows.Forms.Button
    Friend WithEvents mniFaq As System.Windows.Forms.MenuItem
    Friend WithEvents mniTools As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmFolderConvert))
        Me.chkKeys = New System.Windows.Forms.CheckBox
        Me.chkNewFolder = New System.Windows.Forms.CheckBox
        Me.chkLight = New System.Windows.Forms.CheckBox
        Me.cmdBrowseStart = New System.Windows.Forms.Button
        Me.txtStartFolder = New System.Windows.Forms.TextBox
        Me.txtEndFolder = New System.Windows.Forms.TextBox
        Me.cmdBrowseEnd = New System.Windows.Forms.Button
        Me.cmdConvert = New System.Windows.Forms.Button
        Me.fbdStart = New System.Windows.Forms.FolderBrowserDialog
        Me.fbdEnd = New System.Windows.Forms.FolderBrowserDialog
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblEndFolder = New System.Windows.Forms.Label
        Me.lblRed = New System.Windows.Forms.Label
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mniFile = New System.Windows.Forms.MenuItem
        Me.mniExit = New System.Windows.Forms.MenuItem
        Me.mniTools = New System.Windows.Forms.MenuItem
        Me.mniList = New System.Windows.Forms.MenuItem
        Me.mniIndividual = New System.Windows.Forms.MenuItem
        Me.mniHelp = New System.Windows.Forms.MenuItem
        Me.mniAbout = New System.Windows.Forms.MenuItem
        Me.mniFaq = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkKeys
        '
        Me.chkKeys.Checked = True
        Me.chkKeys.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeys.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKeys.Location = New System.Drawing.Point(280, 80)
        Me.chkKeys.Name = "chkKeys"
        Me.chkKeys.Size = New System.Drawing.Size(152, 32)
        Me.chkKeys.TabIndex = 0
        Me.chkKeys.Text = "Convert Keyframes"
        '
        'chkNewFolder
        '
        Me.chkNewFolder.Checked = True
        Me.chkNewFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNewFolder.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewFolder.Location = New System.Drawing.Point(280, 160)
        Me.chkNewFolder.Name = "chkNewFolder"
        Me.chkNewFolder.Size = New System.Drawing.Size(152, 32)
        Me.chkNewFolder.TabIndex = 1
        Me.chkNewFolder.Text = "Save in new folder"
        '
        'chkLight
        '
        Me.chkLight.Checked = True
        Me.chkLight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLight.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLight.Location = New System.Drawing.Point(464, 80)
        Me.chkLight.Name = "chkLight"
        Me.chkLight.Size = New System.Drawing.Size(144, 32)
        Me.chkLight.TabIndex = 2
        Me.chkLight.Text = "Brighten Lighting"
        '
        'cmdBrowseStart
        '
        Me.cmdBrowseStart.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseStart.Location = New System.Drawing.Point(360, 120)
        Me.cmdBrowseStart.Name = "cmdBrowseStart"
        Me.cmdBrowseStart.Size = New System.Drawing.Size(72, 24)
        Me.cmdBrowseStart.TabIndex = 3
        Me.cmdBrowseStart.Text = "Browse"
        '
        'txtStartFolder
        '
        Me.txtStartFolder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartFolder.Location = New System.Drawing.Point(16, 120)
        Me.txtStartFolder.Name = "txtStartFolder"
        Me.txtStartFolder.Size = New System.Drawing.Size(336, 23)
        Me.txtStartFolder.TabIndex = 4
        Me.txtStartFolder.Text = ""
        '
        'txtEndFolder
        '
        Me.txtEndFolder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndFolder.Location = New System.Drawing.Point(16, 200)
        Me.txtEndFolder.Name = "txtEndFolder"
        Me.txtEndFolder.Size = New System.Drawing.Size(336, 23)
        Me.txtEndFolder.TabIndex = 5
        Me.txtEndFolder.Text = ""
        '
        'cmdBrowseEnd
        '
        Me.cmdBrowseEnd.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseEnd.Location = New System.Drawing.Point(360, 200)
        Me.cmdBrowseEnd.Name = "cmdBrowseEnd"
        Me.cmdBrowseEnd.Size = New System.Drawing.Size(72, 24)
        Me.cmdBrowseEnd.TabIndex = 6
        Me.cmdBrowseEnd.Text = "Browse"
        '
        'cmdConvert
        '
        Me.cmdConvert.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvert.Location = New System.Drawing.Point(488, 136)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(88, 88)
        Me.cmdConvert.TabIndex = 7
        Me.cmdConvert.Text = "Convert!"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Yellow
        Me.lblWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWarning.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Black
        Me.lblWarning.Location = New System.Drawing.Point(136, 16)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(472, 48)
        Me.lblWarning.TabIndex = 8
        Me.lblWarning.Text = "This converts all the meshes one subfolder beneath a folder.  It is strongly reco" & _
        "mmended that you save all converted meshes into a new base folder, so as to pres" & _
        "erve your original nifs."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndFolder
        '
        Me.lblEndFolder.BackColor = System.Drawing.Color.Yellow
        Me.lblEndFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEndFolder.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndFolder.ForeColor = System.Drawing.Color.Black
        Me.lblEndFolder.Location = New System.Drawing.Point(16, 160)
        Me.lblEndFolder.Name = "lblEndFolder"
        Me.lblEndFolder.Size = New System.Drawing.Size(248, 32)
        Me.lblEndFolder.TabIndex = 9
        Me.lblEndFolder.Text = "Browse for the new mesh root directory:"
        Me.lblEndFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRed
        '
        Me.lblRed.Font = New System.Drawing.Font("Zap Raygun V2.0", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRed.ForeColor = System.Drawing.Color.Red
        Me.lblRed.Location = New System.Drawing.Point(16, 16)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(112, 32)
        Me.lblRed.TabIndex = 10
        Me.lblRed.Text = "Warning:"
        Me.lblRed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.mniTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniList, Me.mniIndividual})
        Me.mniTools.Text = "&Tools"
        '
        'mniList
        '
        Me.mniList.Index = 0
        Me.mniList.Text = "&List Convert"
        '
        'mniIndividual
        '
        Me.mniIndividual.Index = 1
        Me.mniIndividual.Text = "&Individual Convert"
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 32)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Browse for the starting mesh root directory:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmFolderConvert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 241)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblRed)
        Me.Controls.Add(Me.lblEndFolder)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.cmdConvert)
        Me.Controls.Add(Me.cmdBrowseEnd)
        Me.Controls.Add(Me.txtEndFolder)
        Me.Controls.Add(Me.txtStartFolder)
        Me.Controls.Add(Me.cmdBrowseStart)
        Me.Controls.Add(Me.chkLight)
        Me.Controls.Add(Me.chkNewFolder)
        Me.Controls.Add(Me.chkKeys)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "FrmFolderConvert"
        Me.Text = "Convert An Entire Folder"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
