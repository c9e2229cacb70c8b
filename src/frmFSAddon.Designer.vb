<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFSAddon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFSAddon))
        Me.fbdFSAddon = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ttFSAddon = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkSYNOFENSite = New System.Windows.Forms.LinkLabel
        Me.lnkSYNOFENEmail = New System.Windows.Forms.LinkLabel
        Me.btnBackup = New System.Windows.Forms.Button
        Me.btnDest = New System.Windows.Forms.Button
        Me.btnSource = New System.Windows.Forms.Button
        Me.txtBackup = New System.Windows.Forms.TextBox
        Me.txtDest = New System.Windows.Forms.TextBox
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.lblSubBU = New System.Windows.Forms.Label
        Me.btnRestore = New System.Windows.Forms.Button
        Me.btnClearSel = New System.Windows.Forms.Button
        Me.btnSelAll = New System.Windows.Forms.Button
        Me.lblFilesSel = New System.Windows.Forms.Label
        Me.lblTotalFiles = New System.Windows.Forms.Label
        Me.chkBuckup = New System.Windows.Forms.CheckBox
        Me.btnOpenBUFdr = New System.Windows.Forms.Button
        Me.pBar1 = New System.Windows.Forms.ProgressBar
        Me.btnCopyFiles = New System.Windows.Forms.Button
        Me.lstAddon = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBackup = New System.Windows.Forms.Label
        Me.lblDest = New System.Windows.Forms.Label
        Me.lblSource = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grpSYNOFEN = New System.Windows.Forms.GroupBox
        Me.lblSYNOFEN = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpSYNOFEN.SuspendLayout()
        Me.SuspendLayout()
        '
        'fbdFSAddon
        '
        Me.fbdFSAddon.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lnkSYNOFENSite
        '
        Me.lnkSYNOFENSite.AutoSize = True
        Me.lnkSYNOFENSite.BackColor = System.Drawing.Color.Transparent
        Me.lnkSYNOFENSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSYNOFENSite.Location = New System.Drawing.Point(156, 13)
        Me.lnkSYNOFENSite.Name = "lnkSYNOFENSite"
        Me.lnkSYNOFENSite.Size = New System.Drawing.Size(157, 37)
        Me.lnkSYNOFENSite.TabIndex = 5
        Me.lnkSYNOFENSite.TabStop = True
        Me.lnkSYNOFENSite.Text = "              "
        Me.ttFSAddon.SetToolTip(Me.lnkSYNOFENSite, "Click here to go to the Bluefield Apps web site")
        '
        'lnkSYNOFENEmail
        '
        Me.lnkSYNOFENEmail.BackColor = System.Drawing.Color.Transparent
        Me.lnkSYNOFENEmail.DisabledLinkColor = System.Drawing.Color.Black
        Me.lnkSYNOFENEmail.ForeColor = System.Drawing.Color.White
        Me.lnkSYNOFENEmail.LinkArea = New System.Windows.Forms.LinkArea(48, 6)
        Me.lnkSYNOFENEmail.Location = New System.Drawing.Point(322, 10)
        Me.lnkSYNOFENEmail.Name = "lnkSYNOFENEmail"
        Me.lnkSYNOFENEmail.Size = New System.Drawing.Size(145, 42)
        Me.lnkSYNOFENEmail.TabIndex = 4
        Me.lnkSYNOFENEmail.TabStop = True
        Me.lnkSYNOFENEmail.Text = "If you have any questions or comments please    email  Bluefield Apps."
        Me.lnkSYNOFENEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttFSAddon.SetToolTip(Me.lnkSYNOFENEmail, "Click to send email to Bluefield Apps")
        Me.lnkSYNOFENEmail.UseCompatibleTextRendering = True
        '
        'btnBackup
        '
        Me.btnBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackup.Location = New System.Drawing.Point(423, 61)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(32, 25)
        Me.btnBackup.TabIndex = 17
        Me.btnBackup.Text = "..."
        Me.ttFSAddon.SetToolTip(Me.btnBackup, "Click to open the folder browser dialog for the master backup folder")
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'btnDest
        '
        Me.btnDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDest.Location = New System.Drawing.Point(423, 30)
        Me.btnDest.Name = "btnDest"
        Me.btnDest.Size = New System.Drawing.Size(32, 25)
        Me.btnDest.TabIndex = 16
        Me.btnDest.Text = "..."
        Me.ttFSAddon.SetToolTip(Me.btnDest, "Click to open the folder browser dialog for the destination folder")
        Me.btnDest.UseVisualStyleBackColor = True
        '
        'btnSource
        '
        Me.btnSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSource.Location = New System.Drawing.Point(423, 3)
        Me.btnSource.Name = "btnSource"
        Me.btnSource.Size = New System.Drawing.Size(32, 25)
        Me.btnSource.TabIndex = 15
        Me.btnSource.Text = "..."
        Me.ttFSAddon.SetToolTip(Me.btnSource, "Click to open the folder browser dialog for the source folder")
        Me.btnSource.UseVisualStyleBackColor = True
        '
        'txtBackup
        '
        Me.txtBackup.Location = New System.Drawing.Point(111, 63)
        Me.txtBackup.Name = "txtBackup"
        Me.txtBackup.Size = New System.Drawing.Size(308, 20)
        Me.txtBackup.TabIndex = 14
        Me.ttFSAddon.SetToolTip(Me.txtBackup, "You may type in a  master backup folder path" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or click the folder browser button so you may" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "create one.")
        '
        'txtDest
        '
        Me.txtDest.Location = New System.Drawing.Point(111, 34)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(308, 20)
        Me.txtDest.TabIndex = 13
        Me.ttFSAddon.SetToolTip(Me.txtDest, "You may type in a destination folder path here")
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(111, 7)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(308, 20)
        Me.txtSource.TabIndex = 12
        Me.ttFSAddon.SetToolTip(Me.txtSource, "You may type in a source folder path here")
        '
        'lblSubBU
        '
        Me.lblSubBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSubBU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubBU.Location = New System.Drawing.Point(266, 109)
        Me.lblSubBU.Name = "lblSubBU"
        Me.lblSubBU.Size = New System.Drawing.Size(180, 41)
        Me.lblSubBU.TabIndex = 10
        Me.lblSubBU.Text = "Sub backup folder: "
        Me.lblSubBU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttFSAddon.SetToolTip(Me.lblSubBU, "Backup files will be copied to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the folder displayed in this box")
        '
        'btnRestore
        '
        Me.btnRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestore.Location = New System.Drawing.Point(266, 258)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(180, 24)
        Me.btnRestore.TabIndex = 9
        Me.btnRestore.Text = "Restore Files"
        Me.ttFSAddon.SetToolTip(Me.btnRestore, "Start the Restore original files process. ")
        Me.btnRestore.UseVisualStyleBackColor = True
        '
        'btnClearSel
        '
        Me.btnClearSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearSel.Location = New System.Drawing.Point(353, 75)
        Me.btnClearSel.Name = "btnClearSel"
        Me.btnClearSel.Size = New System.Drawing.Size(100, 24)
        Me.btnClearSel.TabIndex = 8
        Me.btnClearSel.Text = "Clear Selected"
        Me.ttFSAddon.SetToolTip(Me.btnClearSel, "Clears selected files in the list box")
        Me.btnClearSel.UseVisualStyleBackColor = True
        '
        'btnSelAll
        '
        Me.btnSelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelAll.Location = New System.Drawing.Point(257, 75)
        Me.btnSelAll.Name = "btnSelAll"
        Me.btnSelAll.Size = New System.Drawing.Size(88, 24)
        Me.btnSelAll.TabIndex = 7
        Me.btnSelAll.Text = "Select All"
        Me.ttFSAddon.SetToolTip(Me.btnSelAll, "Selects all the files in the Source folder")
        Me.btnSelAll.UseVisualStyleBackColor = True
        '
        'lblFilesSel
        '
        Me.lblFilesSel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFilesSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilesSel.Location = New System.Drawing.Point(266, 44)
        Me.lblFilesSel.Name = "lblFilesSel"
        Me.lblFilesSel.Size = New System.Drawing.Size(180, 24)
        Me.lblFilesSel.TabIndex = 6
        Me.lblFilesSel.Text = "Files selected for copy: "
        Me.lblFilesSel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttFSAddon.SetToolTip(Me.lblFilesSel, "Shows the number of files selected for copy")
        '
        'lblTotalFiles
        '
        Me.lblTotalFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFiles.Location = New System.Drawing.Point(266, 12)
        Me.lblTotalFiles.Name = "lblTotalFiles"
        Me.lblTotalFiles.Size = New System.Drawing.Size(180, 24)
        Me.lblTotalFiles.TabIndex = 5
        Me.lblTotalFiles.Text = "Total files in folder: "
        Me.lblTotalFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttFSAddon.SetToolTip(Me.lblTotalFiles, "Shows the total number of files in the Source folder")
        '
        'chkBuckup
        '
        Me.chkBuckup.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkBuckup.Checked = True
        Me.chkBuckup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBuckup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBuckup.Location = New System.Drawing.Point(266, 162)
        Me.chkBuckup.Name = "chkBuckup"
        Me.chkBuckup.Size = New System.Drawing.Size(180, 24)
        Me.chkBuckup.TabIndex = 4
        Me.chkBuckup.Text = "Backup Original Files (On)"
        Me.chkBuckup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttFSAddon.SetToolTip(Me.chkBuckup, "Click if you do not want to backup original files")
        Me.chkBuckup.UseVisualStyleBackColor = True
        '
        'btnOpenBUFdr
        '
        Me.btnOpenBUFdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenBUFdr.Location = New System.Drawing.Point(266, 194)
        Me.btnOpenBUFdr.Name = "btnOpenBUFdr"
        Me.btnOpenBUFdr.Size = New System.Drawing.Size(180, 24)
        Me.btnOpenBUFdr.TabIndex = 3
        Me.btnOpenBUFdr.Text = "Open Backup Folder"
        Me.ttFSAddon.SetToolTip(Me.btnOpenBUFdr, "Opens the Master Backup folder in windows explorer")
        Me.btnOpenBUFdr.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        Me.pBar1.Location = New System.Drawing.Point(5, 292)
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Size = New System.Drawing.Size(450, 16)
        Me.pBar1.TabIndex = 2
        Me.ttFSAddon.SetToolTip(Me.pBar1, "Shows the Copy/Restore process status")
        '
        'btnCopyFiles
        '
        Me.btnCopyFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyFiles.Location = New System.Drawing.Point(266, 226)
        Me.btnCopyFiles.Name = "btnCopyFiles"
        Me.btnCopyFiles.Size = New System.Drawing.Size(180, 24)
        Me.btnCopyFiles.TabIndex = 1
        Me.btnCopyFiles.Text = "Copy Files"
        Me.ttFSAddon.SetToolTip(Me.btnCopyFiles, "Start Copy and Backup process")
        Me.btnCopyFiles.UseVisualStyleBackColor = True
        '
        'lstAddon
        '
        Me.lstAddon.FormattingEnabled = True
        Me.lstAddon.Location = New System.Drawing.Point(8, 9)
        Me.lstAddon.Name = "lstAddon"
        Me.lstAddon.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstAddon.Size = New System.Drawing.Size(244, 277)
        Me.lstAddon.TabIndex = 0
        Me.ttFSAddon.SetToolTip(Me.lstAddon, "Displays all files in the Source folder." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You may click the Select All button to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "select all" & _
                    " files or select individual files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "by holding down the Ctrl Key and click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the files you want to" & _
                    " copy.")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnBackup)
        Me.Panel1.Controls.Add(Me.btnDest)
        Me.Panel1.Controls.Add(Me.btnSource)
        Me.Panel1.Controls.Add(Me.txtBackup)
        Me.Panel1.Controls.Add(Me.txtDest)
        Me.Panel1.Controls.Add(Me.txtSource)
        Me.Panel1.Controls.Add(Me.lblBackup)
        Me.Panel1.Controls.Add(Me.lblDest)
        Me.Panel1.Controls.Add(Me.lblSource)
        Me.Panel1.Location = New System.Drawing.Point(7, 71)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(461, 93)
        Me.Panel1.TabIndex = 9
        '
        'lblBackup
        '
        Me.lblBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackup.Location = New System.Drawing.Point(9, 57)
        Me.lblBackup.Name = "lblBackup"
        Me.lblBackup.Size = New System.Drawing.Size(96, 28)
        Me.lblBackup.TabIndex = 11
        Me.lblBackup.Text = "Master Backup Folder"
        Me.lblBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDest
        '
        Me.lblDest.AutoSize = True
        Me.lblDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDest.Location = New System.Drawing.Point(0, 38)
        Me.lblDest.Name = "lblDest"
        Me.lblDest.Size = New System.Drawing.Size(110, 13)
        Me.lblDest.TabIndex = 10
        Me.lblDest.Text = "Destination Folder"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.Location = New System.Drawing.Point(21, 11)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(86, 13)
        Me.lblSource.TabIndex = 9
        Me.lblSource.Text = "Source Folder"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblSubBU)
        Me.Panel2.Controls.Add(Me.btnRestore)
        Me.Panel2.Controls.Add(Me.btnClearSel)
        Me.Panel2.Controls.Add(Me.btnSelAll)
        Me.Panel2.Controls.Add(Me.lblFilesSel)
        Me.Panel2.Controls.Add(Me.lblTotalFiles)
        Me.Panel2.Controls.Add(Me.chkBuckup)
        Me.Panel2.Controls.Add(Me.btnOpenBUFdr)
        Me.Panel2.Controls.Add(Me.pBar1)
        Me.Panel2.Controls.Add(Me.btnCopyFiles)
        Me.Panel2.Controls.Add(Me.lstAddon)
        Me.Panel2.Location = New System.Drawing.Point(7, 173)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(461, 315)
        Me.Panel2.TabIndex = 10
        '
        'grpSYNOFEN
        '
        Me.grpSYNOFEN.BackColor = System.Drawing.Color.Black
        Me.grpSYNOFEN.BackgroundImage = CType(resources.GetObject("grpSYNOFEN.BackgroundImage"), System.Drawing.Image)
        Me.grpSYNOFEN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.grpSYNOFEN.Controls.Add(Me.lnkSYNOFENSite)
        Me.grpSYNOFEN.Controls.Add(Me.lnkSYNOFENEmail)
        Me.grpSYNOFEN.Controls.Add(Me.lblSYNOFEN)
        Me.grpSYNOFEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSYNOFEN.ForeColor = System.Drawing.Color.Transparent
        Me.grpSYNOFEN.Location = New System.Drawing.Point(4, 4)
        Me.grpSYNOFEN.Name = "grpSYNOFEN"
        Me.grpSYNOFEN.Size = New System.Drawing.Size(468, 62)
        Me.grpSYNOFEN.TabIndex = 11
        Me.grpSYNOFEN.TabStop = False
        '
        'lblSYNOFEN
        '
        Me.lblSYNOFEN.BackColor = System.Drawing.Color.Transparent
        Me.lblSYNOFEN.Location = New System.Drawing.Point(1, 10)
        Me.lblSYNOFEN.Name = "lblSYNOFEN"
        Me.lblSYNOFEN.Size = New System.Drawing.Size(133, 42)
        Me.lblSYNOFEN.TabIndex = 3
        Me.lblSYNOFEN.Text = "      Please visit       Bluefield Apps for more useful applications."
        Me.lblSYNOFEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFSAddon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 493)
        Me.Controls.Add(Me.grpSYNOFEN)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFSAddon"
        Me.Text = "FS Texture Replacement Utility  ver 1.0.1"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.grpSYNOFEN.ResumeLayout(False)
        Me.grpSYNOFEN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fbdFSAddon As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ttFSAddon As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents btnDest As System.Windows.Forms.Button
    Friend WithEvents btnSource As System.Windows.Forms.Button
    Friend WithEvents txtBackup As System.Windows.Forms.TextBox
    Friend WithEvents txtDest As System.Windows.Forms.TextBox
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblBackup As System.Windows.Forms.Label
    Friend WithEvents lblDest As System.Windows.Forms.Label
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lstAddon As System.Windows.Forms.ListBox
    Friend WithEvents btnCopyFiles As System.Windows.Forms.Button
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnOpenBUFdr As System.Windows.Forms.Button
    Friend WithEvents chkBuckup As System.Windows.Forms.CheckBox
    Friend WithEvents grpSYNOFEN As System.Windows.Forms.GroupBox
    Friend WithEvents lnkSYNOFENSite As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSYNOFENEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSYNOFEN As System.Windows.Forms.Label
    Friend WithEvents lblTotalFiles As System.Windows.Forms.Label
    Friend WithEvents lblFilesSel As System.Windows.Forms.Label
    Friend WithEvents btnClearSel As System.Windows.Forms.Button
    Friend WithEvents btnSelAll As System.Windows.Forms.Button
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents lblSubBU As System.Windows.Forms.Label

End Class
