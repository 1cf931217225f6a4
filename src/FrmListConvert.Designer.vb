Partial Public Class FrmListConvert
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents cmdConvert As System.Windows.Forms.Button
    Friend WithEvents cmdAddMesh As System.Windows.Forms.Button
    Friend WithEvents lbxStart As System.Windows.Forms.ListBox
    Friend WithEvents lbxEnd As System.Windows.Forms.ListBox
    Friend WithEvents chkLight As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeys As System.Windows.Forms.CheckBox
    Friend WithEvents ofdStart As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fbdEnd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdRemoveMesh As System.Windows.Forms.Button
    Friend WithEvents lbxDirectory As System.Windows.Forms.ListBox
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mniFile As System.Windows.Forms.MenuItem
    Friend WithEvents mniExit As System.Windows.Forms.MenuItem
    Friend WithEvents mniTools As System.Windows.Forms.MenuItem
    Friend WithEvents mniIndividual As System.Windows.Forms.MenuItem
    Friend WithEvents mniHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mniAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mniFaq As System.Windows.Forms.MenuItem
    Friend WithEvents mniFolder As System.Windows.Forms.MenuItem
    Friend WithEvents lblGuide As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmListConvert))
        Me.lbxStart = New System.Windows.Forms.ListBox
        Me.lbxEnd = New System.Windows.Forms.ListBox
        Me.chkLight = New System.Windows.Forms.CheckBox
        Me.chkKeys = New System.Windows.Forms.CheckBox
        Me.cmdAddMesh = New System.Windows.Forms.Button
        Me.cmdConvert = New System.Windows.Forms.Button
        Me.ofdStart = New System.Windows.Forms.OpenFileDialog
        Me.fbdEnd = New System.Windows.Forms.FolderBrowserDialog
        Me.cmdRemoveMesh = New System.Windows.Forms.Button
        Me.lbxDirectory = New System.Windows.Forms.ListBox
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mniFile = New System.Windows.Forms.MenuItem
        Me.mniExit = New System.Windows.Forms.MenuItem
        Me.mniTools = New System.Windows.Forms.MenuItem
        Me.mniFolder = New System.Windows.Forms.MenuItem
        Me.mniIndividual = New System.Windows.Forms.MenuItem
        Me.mniHelp = New System.Windows.Forms.MenuItem
        Me.mniAbout = New System.Windows.Forms.MenuItem
        Me.mniFaq = New System.Windows.Forms.MenuItem
        Me.lblGuide = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.lblEnd = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbxStart
        '
        Me.lbxStart.HorizontalScrollbar = True
        Me.lbxStart.Location = New System.Drawing.Point(16, 144)
        Me.lbxStart.Name = "lbxStart"
        Me.lbxStart.ScrollAlwaysVisible = True
        Me.lbxStart.Size = New System.Drawing.Size(264, 212)
        Me.lbxStart.TabIndex = 0
        '
        'lbxEnd
        '
        Me.lbxEnd.HorizontalScrollbar = True
        Me.lbxEnd.Location = New System.Drawing.Point(391, 144)
        Me.lbxEnd.Name = "lbxEnd"
        Me.lbxEnd.ScrollAlwaysVisible = True
        Me.lbxEnd.Size = New System.Drawing.Size(264, 212)
        Me.lbxEnd.TabIndex = 1
        '
        'chkLight
        '
        Me.chkLight.Checked = True
        Me.chkLight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLight.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLight.Location = New System.Drawing.Point(488, 16)
        Me.chkLight.Name = "chkLight"
        Me.chkLight.Size = New System.Drawing.Size(144, 24)
        Me.chkLight.TabIndex = 2
        Me.chkLight.Text = "Brighten Lighting"
        '
        'chkKeys
        '
        Me.chkKeys.Checked = True
        Me.chkKeys.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeys.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKeys.Location = New System.Drawing.Point(488, 56)
        Me.chkKeys.Name = "chkKeys"
        Me.chkKeys.Size = New System.Drawing.Size(160, 24)
        Me.chkKeys.TabIndex = 3
        Me.chkKeys.Text = "Convert Keyframes"
        '
        'cmdAddMesh
        '
        Me.cmdAddMesh.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddMesh.Location = New System.Drawing.Point(298, 144)
        Me.cmdAddMesh.Name = "cmdAddMesh"
        Me.cmdAddMesh.TabIndex = 5
        Me.cmdAddMesh.Text = "Add"
        '
        'cmdConvert
        '
        Me.cmdConvert.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvert.Location = New System.Drawing.Point(298, 280)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(75, 72)
        Me.cmdConvert.TabIndex = 6
        Me.cmdConvert.Text = "Convert!"
        '
        'ofdStart
        '
        Me.ofdStart.DefaultExt = "*.nif"
        Me.ofdStart.Filter = "NetImmerse / Gamebryo shape format | *.nif"
        '
        'cmdRemoveMesh
        '
        Me.cmdRemoveMesh.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveMesh.Location = New System.Drawing.Point(298, 216)
        Me.cmdRemoveMesh.Name = "cmdRemoveMesh"
        Me.cmdRemoveMesh.TabIndex = 7
        Me.cmdRemoveMesh.Text = "Remove"
        '
        'lbxDirectory
        '
        Me.lbxDirectory.HorizontalScrollbar = True
        Me.lbxDirectory.Location = New System.Drawing.Point(72, 144)
        Me.lbxDirectory.Name = "lbxDirectory"
        Me.lbxDirectory.ScrollAlwaysVisible = True
        Me.lbxDirectory.Size = New System.Drawing.Size(120, 212)
        Me.lbxDirectory.TabIndex = 8
        Me.lbxDirectory.Visible = False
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
        Me.mniTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniFolder, Me.mniIndividual})
        Me.mniTools.Text = "&Tools"
        '
        'mniFolder
        '
        Me.mniFolder.Index = 0
        Me.mniFolder.Text = "Subfol&der Convert"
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
        'lblGuide
        '
        Me.lblGuide.BackColor = System.Drawing.Color.Yellow
        Me.lblGuide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGuide.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuide.ForeColor = System.Drawing.Color.Black
        Me.lblGuide.Location = New System.Drawing.Point(16, 16)
        Me.lblGuide.Name = "lblGuide"
        Me.lblGuide.Size = New System.Drawing.Size(456, 80)
        Me.lblGuide.TabIndex = 9
        Me.lblGuide.Text = "Add the meshes you want to convert to the list.  You will be asked for a director" & _
            "y to save the conversion to.  Make sure your lighting change and keyframe setting" & _
            "s are as you want them before you click convert.  Note: the lighting and keyframe" & _
            " settings are the same for all meshes listed."
        Me.lblGuide.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.Yellow
        Me.lblStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStart.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ForeColor = System.Drawing.Color.Black
        Me.lblStart.Location = New System.Drawing.Point(78, 112)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(140, 24)
        Me.lblStart.TabIndex = 10
        Me.lblStart.Text = "Meshes"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnd
        '
        Me.lblEnd.BackColor = System.Drawing.Color.Yellow
        Me.lblEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEnd.Font = New System.Drawing.Font("Zap Raygun V2.0", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnd.ForeColor = System.Drawing.Color.Black
        Me.lblEnd.Location = New System.Drawing.Point(453, 112)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(140, 24)
        Me.lblEnd.TabIndex = 11
        Me.lblEnd.Text = "Folders"
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmListConvert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 369)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.lblGuide)
        Me.Controls.Add(Me.lbxDirectory)
        Me.Controls.Add(Me.cmdRemoveMesh)
        Me.Controls.Add(Me.cmdConvert)
        Me.Controls.Add(Me.cmdAddMesh)
        Me.Controls.Add(Me.chkKeys)
        Me.Controls.Add(Me.chkLight)
        Me.Controls.Add(Me.lbxEnd)
        Me.Controls.Add(Me.lbxStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "FrmListConvert"
        Me.Text = "Convert A List"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
