<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC1
#Region "Windows Form Designer generated code "
 Inherits System.Windows.Forms.UserControl

	Friend WithEvents frameSettings As System.Windows.Forms.GroupBox
	Friend WithEvents cmdChooseMultiFolder As C1.Win.C1Input.C1Button
	Friend WithEvents cmdChooseFolder As C1.Win.C1Input.C1Button
    Public WithEvents txtReplaceWith As System.Windows.Forms.TextBox
    Public WithEvents txtSearchFor As System.Windows.Forms.TextBox
    Public WithEvents lblReplaceWith As System.Windows.Forms.Label
    Public WithEvents lblSearchFor As System.Windows.Forms.Label
    Friend WithEvents cmdChooseFields As C1.Win.C1Input.C1Button
	Friend WithEvents lblLookIn As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents frameWarning As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents lstFolderList As C1.Win.C1List.C1List
	Public WithEvents FrameProgress As System.Windows.Forms.GroupBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents lblFolderName As System.Windows.Forms.Label
	Friend WithEvents cmdReplace As C1.Win.C1Input.C1Button
	Friend WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC1))
        Me.frameSettings = New System.Windows.Forms.GroupBox()
        Me.chkCaseSensitive = New System.Windows.Forms.CheckBox()
        Me.FrameProgress = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblFolderName = New System.Windows.Forms.Label()
        Me.cmdReplace = New C1.Win.C1Input.C1Button()
        Me.frameWarning = New System.Windows.Forms.GroupBox()
        Me.Label1 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lstFolderList = New C1.Win.C1List.C1List()
        Me.cmdChooseFields = New C1.Win.C1Input.C1Button()
        Me.lblLookIn = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cmdChooseMultiFolder = New C1.Win.C1Input.C1Button()
        Me.cmdChooseFolder = New C1.Win.C1Input.C1Button()
        Me.txtReplaceWith = New System.Windows.Forms.TextBox()
        Me.txtSearchFor = New System.Windows.Forms.TextBox()
        Me.lblReplaceWith = New System.Windows.Forms.Label()
        Me.lblSearchFor = New System.Windows.Forms.Label()
        Me.frameSettings.SuspendLayout()
        Me.FrameProgress.SuspendLayout()
        CType(Me.cmdReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameWarning.SuspendLayout()
        CType(Me.lstFolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdChooseFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdChooseMultiFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdChooseFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frameSettings
        '
        Me.frameSettings.Controls.Add(Me.chkCaseSensitive)
        Me.frameSettings.Controls.Add(Me.FrameProgress)
        Me.frameSettings.Controls.Add(Me.cmdReplace)
        Me.frameSettings.Controls.Add(Me.frameWarning)
        Me.frameSettings.Controls.Add(Me.lstFolderList)
        Me.frameSettings.Controls.Add(Me.cmdChooseFields)
        Me.frameSettings.Controls.Add(Me.lblLookIn)
        Me.frameSettings.Controls.Add(Me.cmdChooseMultiFolder)
        Me.frameSettings.Controls.Add(Me.cmdChooseFolder)
        Me.frameSettings.Controls.Add(Me.txtReplaceWith)
        Me.frameSettings.Controls.Add(Me.txtSearchFor)
        Me.frameSettings.Controls.Add(Me.lblReplaceWith)
        Me.frameSettings.Controls.Add(Me.lblSearchFor)
        Me.frameSettings.Location = New System.Drawing.Point(4, 6)
        Me.frameSettings.Name = "frameSettings"
        Me.frameSettings.Size = New System.Drawing.Size(468, 364)
        Me.frameSettings.TabIndex = 0
        Me.frameSettings.TabStop = False
        Me.frameSettings.Text = "Search And Replace"
        '
        'chkCaseSensitive
        '
        Me.chkCaseSensitive.AutoSize = True
        Me.chkCaseSensitive.ForeColor = System.Drawing.Color.Black
        Me.chkCaseSensitive.Location = New System.Drawing.Point(314, 70)
        Me.chkCaseSensitive.Name = "chkCaseSensitive"
        Me.chkCaseSensitive.Size = New System.Drawing.Size(129, 17)
        Me.chkCaseSensitive.TabIndex = 26
        Me.chkCaseSensitive.Text = "Case sensitive search"
        Me.chkCaseSensitive.UseVisualStyleBackColor = True
        '
        'FrameProgress
        '
        Me.FrameProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.FrameProgress.Controls.Add(Me.ProgressBar1)
        Me.FrameProgress.Controls.Add(Me.lblFolderName)
        Me.FrameProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameProgress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameProgress.Location = New System.Drawing.Point(8, 288)
        Me.FrameProgress.Name = "FrameProgress"
        Me.FrameProgress.Padding = New System.Windows.Forms.Padding(0)
        Me.FrameProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameProgress.Size = New System.Drawing.Size(452, 68)
        Me.FrameProgress.TabIndex = 24
        Me.FrameProgress.TabStop = False
        Me.FrameProgress.Text = "Progress"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(435, 16)
        Me.ProgressBar1.TabIndex = 11
        '
        'lblFolderName
        '
        Me.lblFolderName.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblFolderName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFolderName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolderName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFolderName.Location = New System.Drawing.Point(10, 17)
        Me.lblFolderName.Name = "lblFolderName"
        Me.lblFolderName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFolderName.Size = New System.Drawing.Size(338, 14)
        Me.lblFolderName.TabIndex = 12
        Me.lblFolderName.Text = "Folder Progress"
        '
        'cmdReplace
        '
        Me.cmdReplace.Image = My.Resources.Resources.searchreplace
        Me.cmdReplace.Location = New System.Drawing.Point(323, 246)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(124, 26)
        Me.cmdReplace.TabIndex = 23
        Me.cmdReplace.Text = "&Replace"
        Me.cmdReplace.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdReplace.UseVisualStyleBackColor = True
        Me.cmdReplace.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'frameWarning
        '
        Me.frameWarning.Controls.Add(Me.Label1)
        Me.frameWarning.Location = New System.Drawing.Point(18, 227)
        Me.frameWarning.Name = "frameWarning"
        Me.frameWarning.Size = New System.Drawing.Size(296, 55)
        Me.frameWarning.TabIndex = 22
        Me.frameWarning.TabStop = False
        Me.frameWarning.Text = "Warning"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Make backups before running this utility."
        Me.Label1.UseMnemonic = True
        '
        'lstFolderList
        '
        Me.lstFolderList.Caption = "Search In Outlook Folders"
        Me.lstFolderList.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.lstFolderList.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstFolderList.Images.Add(CType(resources.GetObject("lstFolderList.Images"), System.Drawing.Image))
        Me.lstFolderList.Location = New System.Drawing.Point(20, 118)
        Me.lstFolderList.MatchEntryTimeout = CType(2000, Long)
        Me.lstFolderList.Name = "lstFolderList"
        '
        '
        '
        Me.lstFolderList.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstFolderList.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstFolderList.PreviewInfo.ZoomFactor = 75.0R
        Me.lstFolderList.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstFolderList.Size = New System.Drawing.Size(288, 106)
        Me.lstFolderList.TabIndex = 21
        Me.lstFolderList.Text = "C1List1"
        Me.lstFolderList.PropBag = resources.GetString("lstFolderList.PropBag")
        '
        'cmdChooseFields
        '
        Me.cmdChooseFields.Location = New System.Drawing.Point(112, 72)
        Me.cmdChooseFields.Name = "cmdChooseFields"
        Me.cmdChooseFields.Size = New System.Drawing.Size(128, 22)
        Me.cmdChooseFields.TabIndex = 19
        Me.cmdChooseFields.Text = "Choose Fields..."
        Me.cmdChooseFields.UseVisualStyleBackColor = True
        Me.cmdChooseFields.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'lblLookIn
        '
        Me.lblLookIn.ForeColor = System.Drawing.Color.Black
        Me.lblLookIn.Location = New System.Drawing.Point(17, 74)
        Me.lblLookIn.Name = "lblLookIn"
        Me.lblLookIn.Size = New System.Drawing.Size(82, 20)
        Me.lblLookIn.TabIndex = 18
        Me.lblLookIn.Text = "Look In Fields:"
        Me.lblLookIn.UseMnemonic = True
        '
        'cmdChooseMultiFolder
        '
        Me.cmdChooseMultiFolder.Location = New System.Drawing.Point(320, 148)
        Me.cmdChooseMultiFolder.Name = "cmdChooseMultiFolder"
        Me.cmdChooseMultiFolder.Size = New System.Drawing.Size(130, 22)
        Me.cmdChooseMultiFolder.TabIndex = 17
        Me.cmdChooseMultiFolder.Text = "Choose Multi Folder..."
        Me.cmdChooseMultiFolder.UseVisualStyleBackColor = True
        Me.cmdChooseMultiFolder.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'cmdChooseFolder
        '
        Me.cmdChooseFolder.Location = New System.Drawing.Point(320, 120)
        Me.cmdChooseFolder.Name = "cmdChooseFolder"
        Me.cmdChooseFolder.Size = New System.Drawing.Size(130, 22)
        Me.cmdChooseFolder.TabIndex = 16
        Me.cmdChooseFolder.Text = "Choose Folder..."
        Me.cmdChooseFolder.UseVisualStyleBackColor = True
        Me.cmdChooseFolder.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtReplaceWith
        '
        Me.txtReplaceWith.AcceptsReturn = True
        Me.txtReplaceWith.BackColor = System.Drawing.SystemColors.Window
        Me.txtReplaceWith.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReplaceWith.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReplaceWith.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReplaceWith.Location = New System.Drawing.Point(100, 44)
        Me.txtReplaceWith.MaxLength = 0
        Me.txtReplaceWith.Name = "txtReplaceWith"
        Me.txtReplaceWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReplaceWith.Size = New System.Drawing.Size(344, 20)
        Me.txtReplaceWith.TabIndex = 9
        '
        'txtSearchFor
        '
        Me.txtSearchFor.AcceptsReturn = True
        Me.txtSearchFor.BackColor = System.Drawing.SystemColors.Window
        Me.txtSearchFor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearchFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchFor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearchFor.Location = New System.Drawing.Point(100, 18)
        Me.txtSearchFor.MaxLength = 0
        Me.txtSearchFor.Name = "txtSearchFor"
        Me.txtSearchFor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSearchFor.Size = New System.Drawing.Size(344, 20)
        Me.txtSearchFor.TabIndex = 8
        '
        'lblReplaceWith
        '
        Me.lblReplaceWith.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblReplaceWith.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblReplaceWith.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReplaceWith.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReplaceWith.Location = New System.Drawing.Point(17, 48)
        Me.lblReplaceWith.Name = "lblReplaceWith"
        Me.lblReplaceWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblReplaceWith.Size = New System.Drawing.Size(77, 15)
        Me.lblReplaceWith.TabIndex = 11
        Me.lblReplaceWith.Text = "Replace With:"
        '
        'lblSearchFor
        '
        Me.lblSearchFor.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblSearchFor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSearchFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchFor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchFor.Location = New System.Drawing.Point(17, 20)
        Me.lblSearchFor.Name = "lblSearchFor"
        Me.lblSearchFor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSearchFor.Size = New System.Drawing.Size(85, 15)
        Me.lblSearchFor.TabIndex = 10
        Me.lblSearchFor.Text = "Search For:"
        '
        'UC1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.frameSettings)
        Me.Name = "UC1"
        Me.Size = New System.Drawing.Size(500, 400)
        Me.frameSettings.ResumeLayout(False)
        Me.frameSettings.PerformLayout()
        Me.FrameProgress.ResumeLayout(False)
        CType(Me.cmdReplace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameWarning.ResumeLayout(False)
        CType(Me.lstFolderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdChooseFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdChooseMultiFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdChooseFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
