<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModifyDbid_ALM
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModifyDbid_ALM))
        Me.tvwDirectory = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.lblRepoPath = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnDirectory = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.sbMainStatus = New System.Windows.Forms.StatusBar()
        Me.grpDbid = New System.Windows.Forms.GroupBox()
        Me.btnResetSingle = New System.Windows.Forms.Button()
        Me.txtDESCRIPTION = New System.Windows.Forms.TextBox()
        Me.btnApplySingle = New System.Windows.Forms.Button()
        Me.txtPR_IS_QPM_AUTO_CALC_ENABLED = New System.Windows.Forms.TextBox()
        Me.lblOSType = New System.Windows.Forms.Label()
        Me.txtPR_SMART_REPOSITORY_ENABLED = New System.Windows.Forms.TextBox()
        Me.txtPR_IS_UNICODE = New System.Windows.Forms.TextBox()
        Me.txtPROJECT_UID = New System.Windows.Forms.TextBox()
        Me.txtIS_TEMPLATE = New System.Windows.Forms.TextBox()
        Me.txtPROJECT_TYPE = New System.Windows.Forms.TextBox()
        Me.txtPR_LANGUAGE = New System.Windows.Forms.TextBox()
        Me.txtVM_REPOSITORY = New System.Windows.Forms.TextBox()
        Me.txtSAQ_IS_ACTIVE = New System.Windows.Forms.TextBox()
        Me.txtPR_IS_ACTIVE = New System.Windows.Forms.TextBox()
        Me.txtUSERS_QUOTA = New System.Windows.Forms.TextBox()
        Me.txtPHYSICAL_DIRECTORY = New System.Windows.Forms.TextBox()
        Me.txtPR_HAS_VCSDB = New System.Windows.Forms.TextBox()
        Me.txtDB_USER_PASS = New System.Windows.Forms.TextBox()
        Me.txtDBSERVER_NAME = New System.Windows.Forms.TextBox()
        Me.txtDB_NAME = New System.Windows.Forms.TextBox()
        Me.txtDB_NATIVE_AUTHENTICATION = New System.Windows.Forms.TextBox()
        Me.txtDB_CONNSTR_FORMAT = New System.Windows.Forms.TextBox()
        Me.txtDB_TYPE = New System.Windows.Forms.TextBox()
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED = New System.Windows.Forms.Label()
        Me.txtPROJECT_NAME = New System.Windows.Forms.TextBox()
        Me.lblPR_SMART_REPOSITORY_ENABLED = New System.Windows.Forms.Label()
        Me.lblPR_IS_UNICODE = New System.Windows.Forms.Label()
        Me.lblPROJECT_UID = New System.Windows.Forms.Label()
        Me.lblIS_TEMPLATE = New System.Windows.Forms.Label()
        Me.lblPROJECT_TYPE = New System.Windows.Forms.Label()
        Me.lblPR_LANGUAGE = New System.Windows.Forms.Label()
        Me.lblVM_REPOSITORY = New System.Windows.Forms.Label()
        Me.lblSAQ_IS_ACTIVE = New System.Windows.Forms.Label()
        Me.lblPR_IS_ACTIVE = New System.Windows.Forms.Label()
        Me.lblUSERS_QUOTA = New System.Windows.Forms.Label()
        Me.lblPHYSICAL_DIRECTORY = New System.Windows.Forms.Label()
        Me.lblPR_HAS_VCSDB = New System.Windows.Forms.Label()
        Me.lblDB_USER_PASS = New System.Windows.Forms.Label()
        Me.lblDBSERVER_NAME = New System.Windows.Forms.Label()
        Me.lblDB_NAME = New System.Windows.Forms.Label()
        Me.lblDB_NATIVE_AUTHENTICATION = New System.Windows.Forms.Label()
        Me.lblDB_CONNSTR_FORMAT = New System.Windows.Forms.Label()
        Me.lblDESCRIPTION = New System.Windows.Forms.Label()
        Me.lblDB_TYPE = New System.Windows.Forms.Label()
        Me.lblProject_Name = New System.Windows.Forms.Label()
        Me.grpGlobal = New System.Windows.Forms.GroupBox()
        Me.lblPHYSICAL_DIRECTORYGlobalChange = New System.Windows.Forms.Label()
        Me.lblDB_USER_PASSGlobalChange = New System.Windows.Forms.Label()
        Me.lblDBSERVER_NAMEGlobalChange = New System.Windows.Forms.Label()
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange = New System.Windows.Forms.Label()
        Me.lblDB_CONNSTR_FORMATGlobalChange = New System.Windows.Forms.Label()
        Me.lblDB_TYPEGlobalChange = New System.Windows.Forms.Label()
        Me.radUxToWin = New System.Windows.Forms.RadioButton()
        Me.radWinToUx = New System.Windows.Forms.RadioButton()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.btnApplyAllGlobal = New System.Windows.Forms.Button()
        Me.txtPHYSICAL_DIRECTORYGlobal = New System.Windows.Forms.TextBox()
        Me.lblPHYSICAL_DIRECTORYGlobal = New System.Windows.Forms.Label()
        Me.txtDB_USER_PASSGlobal = New System.Windows.Forms.TextBox()
        Me.lblDB_USER_PASSGlobal = New System.Windows.Forms.Label()
        Me.txtDBSERVER_NAMEGlobal = New System.Windows.Forms.TextBox()
        Me.lblDBSERVER_NAMEGlobal = New System.Windows.Forms.Label()
        Me.txtDB_NATIVE_AUTHENTICATIONGlobal = New System.Windows.Forms.TextBox()
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal = New System.Windows.Forms.Label()
        Me.txtDB_CONNSTR_FORMATGlobal = New System.Windows.Forms.TextBox()
        Me.lblDB_CONNSTR_FORMATGlobal = New System.Windows.Forms.Label()
        Me.txtDB_TYPEGlobal = New System.Windows.Forms.TextBox()
        Me.lblDB_TYPEGlobal = New System.Windows.Forms.Label()
        Me.btnResetGlobal = New System.Windows.Forms.Button()
        Me.grpDbid.SuspendLayout()
        Me.grpGlobal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvwDirectory
        '
        Me.tvwDirectory.ImageIndex = 0
        Me.tvwDirectory.ImageList = Me.ImageList1
        Me.tvwDirectory.Location = New System.Drawing.Point(12, 37)
        Me.tvwDirectory.Name = "tvwDirectory"
        Me.tvwDirectory.SelectedImageIndex = 0
        Me.tvwDirectory.Size = New System.Drawing.Size(238, 783)
        Me.tvwDirectory.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Folder_Closed_Icon_16.png")
        Me.ImageList1.Images.SetKeyName(1, "Folder_Open_Icon_16.png")
        Me.ImageList1.Images.SetKeyName(2, "Document_Text_Icon_16.png")
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(103, 9)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(726, 20)
        Me.txtPath.TabIndex = 1
        '
        'lblRepoPath
        '
        Me.lblRepoPath.AutoSize = True
        Me.lblRepoPath.Location = New System.Drawing.Point(12, 13)
        Me.lblRepoPath.Name = "lblRepoPath"
        Me.lblRepoPath.Size = New System.Drawing.Size(85, 13)
        Me.lblRepoPath.TabIndex = 2
        Me.lblRepoPath.Text = "Repository Path:"
        '
        'btnDirectory
        '
        Me.btnDirectory.Location = New System.Drawing.Point(834, 9)
        Me.btnDirectory.Name = "btnDirectory"
        Me.btnDirectory.Size = New System.Drawing.Size(28, 21)
        Me.btnDirectory.TabIndex = 3
        Me.btnDirectory.Text = "..."
        Me.btnDirectory.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(874, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'sbMainStatus
        '
        Me.sbMainStatus.Location = New System.Drawing.Point(0, 826)
        Me.sbMainStatus.Name = "sbMainStatus"
        Me.sbMainStatus.Size = New System.Drawing.Size(959, 16)
        Me.sbMainStatus.TabIndex = 32
        '
        'grpDbid
        '
        Me.grpDbid.Controls.Add(Me.btnResetSingle)
        Me.grpDbid.Controls.Add(Me.txtDESCRIPTION)
        Me.grpDbid.Controls.Add(Me.btnApplySingle)
        Me.grpDbid.Controls.Add(Me.txtPR_IS_QPM_AUTO_CALC_ENABLED)
        Me.grpDbid.Controls.Add(Me.lblOSType)
        Me.grpDbid.Controls.Add(Me.txtPR_SMART_REPOSITORY_ENABLED)
        Me.grpDbid.Controls.Add(Me.txtPR_IS_UNICODE)
        Me.grpDbid.Controls.Add(Me.txtPROJECT_UID)
        Me.grpDbid.Controls.Add(Me.txtIS_TEMPLATE)
        Me.grpDbid.Controls.Add(Me.txtPROJECT_TYPE)
        Me.grpDbid.Controls.Add(Me.txtPR_LANGUAGE)
        Me.grpDbid.Controls.Add(Me.txtVM_REPOSITORY)
        Me.grpDbid.Controls.Add(Me.txtSAQ_IS_ACTIVE)
        Me.grpDbid.Controls.Add(Me.txtPR_IS_ACTIVE)
        Me.grpDbid.Controls.Add(Me.txtUSERS_QUOTA)
        Me.grpDbid.Controls.Add(Me.txtPHYSICAL_DIRECTORY)
        Me.grpDbid.Controls.Add(Me.txtPR_HAS_VCSDB)
        Me.grpDbid.Controls.Add(Me.txtDB_USER_PASS)
        Me.grpDbid.Controls.Add(Me.txtDBSERVER_NAME)
        Me.grpDbid.Controls.Add(Me.txtDB_NAME)
        Me.grpDbid.Controls.Add(Me.txtDB_NATIVE_AUTHENTICATION)
        Me.grpDbid.Controls.Add(Me.txtDB_CONNSTR_FORMAT)
        Me.grpDbid.Controls.Add(Me.txtDB_TYPE)
        Me.grpDbid.Controls.Add(Me.lblPR_IS_QPM_AUTO_CALC_ENABLED)
        Me.grpDbid.Controls.Add(Me.txtPROJECT_NAME)
        Me.grpDbid.Controls.Add(Me.lblPR_SMART_REPOSITORY_ENABLED)
        Me.grpDbid.Controls.Add(Me.lblPR_IS_UNICODE)
        Me.grpDbid.Controls.Add(Me.lblPROJECT_UID)
        Me.grpDbid.Controls.Add(Me.lblIS_TEMPLATE)
        Me.grpDbid.Controls.Add(Me.lblPROJECT_TYPE)
        Me.grpDbid.Controls.Add(Me.lblPR_LANGUAGE)
        Me.grpDbid.Controls.Add(Me.lblVM_REPOSITORY)
        Me.grpDbid.Controls.Add(Me.lblSAQ_IS_ACTIVE)
        Me.grpDbid.Controls.Add(Me.lblPR_IS_ACTIVE)
        Me.grpDbid.Controls.Add(Me.lblUSERS_QUOTA)
        Me.grpDbid.Controls.Add(Me.lblPHYSICAL_DIRECTORY)
        Me.grpDbid.Controls.Add(Me.lblPR_HAS_VCSDB)
        Me.grpDbid.Controls.Add(Me.lblDB_USER_PASS)
        Me.grpDbid.Controls.Add(Me.lblDBSERVER_NAME)
        Me.grpDbid.Controls.Add(Me.lblDB_NAME)
        Me.grpDbid.Controls.Add(Me.lblDB_NATIVE_AUTHENTICATION)
        Me.grpDbid.Controls.Add(Me.lblDB_CONNSTR_FORMAT)
        Me.grpDbid.Controls.Add(Me.lblDESCRIPTION)
        Me.grpDbid.Controls.Add(Me.lblDB_TYPE)
        Me.grpDbid.Controls.Add(Me.lblProject_Name)
        Me.grpDbid.Location = New System.Drawing.Point(256, 37)
        Me.grpDbid.Name = "grpDbid"
        Me.grpDbid.Size = New System.Drawing.Size(696, 501)
        Me.grpDbid.TabIndex = 33
        Me.grpDbid.TabStop = False
        Me.grpDbid.Text = "Values"
        '
        'btnResetSingle
        '
        Me.btnResetSingle.Location = New System.Drawing.Point(614, 479)
        Me.btnResetSingle.Name = "btnResetSingle"
        Me.btnResetSingle.Size = New System.Drawing.Size(75, 23)
        Me.btnResetSingle.TabIndex = 22
        Me.btnResetSingle.Text = "Reset"
        Me.btnResetSingle.UseVisualStyleBackColor = True
        '
        'txtDESCRIPTION
        '
        Me.txtDESCRIPTION.Location = New System.Drawing.Point(219, 65)
        Me.txtDESCRIPTION.Name = "txtDESCRIPTION"
        Me.txtDESCRIPTION.Size = New System.Drawing.Size(389, 20)
        Me.txtDESCRIPTION.TabIndex = 2
        '
        'btnApplySingle
        '
        Me.btnApplySingle.Location = New System.Drawing.Point(614, 453)
        Me.btnApplySingle.Name = "btnApplySingle"
        Me.btnApplySingle.Size = New System.Drawing.Size(75, 23)
        Me.btnApplySingle.TabIndex = 21
        Me.btnApplySingle.Text = "Apply"
        Me.btnApplySingle.UseVisualStyleBackColor = True
        '
        'txtPR_IS_QPM_AUTO_CALC_ENABLED
        '
        Me.txtPR_IS_QPM_AUTO_CALC_ENABLED.Location = New System.Drawing.Point(219, 479)
        Me.txtPR_IS_QPM_AUTO_CALC_ENABLED.Name = "txtPR_IS_QPM_AUTO_CALC_ENABLED"
        Me.txtPR_IS_QPM_AUTO_CALC_ENABLED.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_IS_QPM_AUTO_CALC_ENABLED.TabIndex = 20
        '
        'lblOSType
        '
        Me.lblOSType.AutoSize = True
        Me.lblOSType.ForeColor = System.Drawing.Color.Red
        Me.lblOSType.Location = New System.Drawing.Point(617, 230)
        Me.lblOSType.Name = "lblOSType"
        Me.lblOSType.Size = New System.Drawing.Size(56, 13)
        Me.lblOSType.TabIndex = 35
        Me.lblOSType.Text = "lblOSType"
        '
        'txtPR_SMART_REPOSITORY_ENABLED
        '
        Me.txtPR_SMART_REPOSITORY_ENABLED.Location = New System.Drawing.Point(219, 456)
        Me.txtPR_SMART_REPOSITORY_ENABLED.Name = "txtPR_SMART_REPOSITORY_ENABLED"
        Me.txtPR_SMART_REPOSITORY_ENABLED.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_SMART_REPOSITORY_ENABLED.TabIndex = 19
        '
        'txtPR_IS_UNICODE
        '
        Me.txtPR_IS_UNICODE.Location = New System.Drawing.Point(219, 433)
        Me.txtPR_IS_UNICODE.Name = "txtPR_IS_UNICODE"
        Me.txtPR_IS_UNICODE.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_IS_UNICODE.TabIndex = 18
        '
        'txtPROJECT_UID
        '
        Me.txtPROJECT_UID.Location = New System.Drawing.Point(219, 410)
        Me.txtPROJECT_UID.Name = "txtPROJECT_UID"
        Me.txtPROJECT_UID.Size = New System.Drawing.Size(389, 20)
        Me.txtPROJECT_UID.TabIndex = 17
        '
        'txtIS_TEMPLATE
        '
        Me.txtIS_TEMPLATE.Location = New System.Drawing.Point(219, 387)
        Me.txtIS_TEMPLATE.Name = "txtIS_TEMPLATE"
        Me.txtIS_TEMPLATE.Size = New System.Drawing.Size(389, 20)
        Me.txtIS_TEMPLATE.TabIndex = 16
        '
        'txtPROJECT_TYPE
        '
        Me.txtPROJECT_TYPE.Location = New System.Drawing.Point(219, 364)
        Me.txtPROJECT_TYPE.Name = "txtPROJECT_TYPE"
        Me.txtPROJECT_TYPE.Size = New System.Drawing.Size(389, 20)
        Me.txtPROJECT_TYPE.TabIndex = 15
        '
        'txtPR_LANGUAGE
        '
        Me.txtPR_LANGUAGE.Location = New System.Drawing.Point(219, 341)
        Me.txtPR_LANGUAGE.Name = "txtPR_LANGUAGE"
        Me.txtPR_LANGUAGE.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_LANGUAGE.TabIndex = 14
        '
        'txtVM_REPOSITORY
        '
        Me.txtVM_REPOSITORY.Location = New System.Drawing.Point(219, 318)
        Me.txtVM_REPOSITORY.Name = "txtVM_REPOSITORY"
        Me.txtVM_REPOSITORY.Size = New System.Drawing.Size(389, 20)
        Me.txtVM_REPOSITORY.TabIndex = 13
        '
        'txtSAQ_IS_ACTIVE
        '
        Me.txtSAQ_IS_ACTIVE.Location = New System.Drawing.Point(219, 295)
        Me.txtSAQ_IS_ACTIVE.Name = "txtSAQ_IS_ACTIVE"
        Me.txtSAQ_IS_ACTIVE.Size = New System.Drawing.Size(389, 20)
        Me.txtSAQ_IS_ACTIVE.TabIndex = 12
        '
        'txtPR_IS_ACTIVE
        '
        Me.txtPR_IS_ACTIVE.Location = New System.Drawing.Point(219, 272)
        Me.txtPR_IS_ACTIVE.Name = "txtPR_IS_ACTIVE"
        Me.txtPR_IS_ACTIVE.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_IS_ACTIVE.TabIndex = 11
        '
        'txtUSERS_QUOTA
        '
        Me.txtUSERS_QUOTA.Location = New System.Drawing.Point(219, 249)
        Me.txtUSERS_QUOTA.Name = "txtUSERS_QUOTA"
        Me.txtUSERS_QUOTA.Size = New System.Drawing.Size(389, 20)
        Me.txtUSERS_QUOTA.TabIndex = 10
        '
        'txtPHYSICAL_DIRECTORY
        '
        Me.txtPHYSICAL_DIRECTORY.Location = New System.Drawing.Point(219, 226)
        Me.txtPHYSICAL_DIRECTORY.Name = "txtPHYSICAL_DIRECTORY"
        Me.txtPHYSICAL_DIRECTORY.Size = New System.Drawing.Size(389, 20)
        Me.txtPHYSICAL_DIRECTORY.TabIndex = 9
        '
        'txtPR_HAS_VCSDB
        '
        Me.txtPR_HAS_VCSDB.Location = New System.Drawing.Point(219, 203)
        Me.txtPR_HAS_VCSDB.Name = "txtPR_HAS_VCSDB"
        Me.txtPR_HAS_VCSDB.Size = New System.Drawing.Size(389, 20)
        Me.txtPR_HAS_VCSDB.TabIndex = 8
        '
        'txtDB_USER_PASS
        '
        Me.txtDB_USER_PASS.Location = New System.Drawing.Point(219, 180)
        Me.txtDB_USER_PASS.Name = "txtDB_USER_PASS"
        Me.txtDB_USER_PASS.Size = New System.Drawing.Size(389, 20)
        Me.txtDB_USER_PASS.TabIndex = 7
        '
        'txtDBSERVER_NAME
        '
        Me.txtDBSERVER_NAME.Location = New System.Drawing.Point(219, 157)
        Me.txtDBSERVER_NAME.Name = "txtDBSERVER_NAME"
        Me.txtDBSERVER_NAME.Size = New System.Drawing.Size(389, 20)
        Me.txtDBSERVER_NAME.TabIndex = 6
        '
        'txtDB_NAME
        '
        Me.txtDB_NAME.Location = New System.Drawing.Point(219, 134)
        Me.txtDB_NAME.Name = "txtDB_NAME"
        Me.txtDB_NAME.Size = New System.Drawing.Size(389, 20)
        Me.txtDB_NAME.TabIndex = 5
        '
        'txtDB_NATIVE_AUTHENTICATION
        '
        Me.txtDB_NATIVE_AUTHENTICATION.Location = New System.Drawing.Point(219, 111)
        Me.txtDB_NATIVE_AUTHENTICATION.Name = "txtDB_NATIVE_AUTHENTICATION"
        Me.txtDB_NATIVE_AUTHENTICATION.Size = New System.Drawing.Size(389, 20)
        Me.txtDB_NATIVE_AUTHENTICATION.TabIndex = 4
        '
        'txtDB_CONNSTR_FORMAT
        '
        Me.txtDB_CONNSTR_FORMAT.Location = New System.Drawing.Point(219, 88)
        Me.txtDB_CONNSTR_FORMAT.Name = "txtDB_CONNSTR_FORMAT"
        Me.txtDB_CONNSTR_FORMAT.Size = New System.Drawing.Size(389, 20)
        Me.txtDB_CONNSTR_FORMAT.TabIndex = 3
        '
        'txtDB_TYPE
        '
        Me.txtDB_TYPE.Location = New System.Drawing.Point(219, 42)
        Me.txtDB_TYPE.Name = "txtDB_TYPE"
        Me.txtDB_TYPE.Size = New System.Drawing.Size(389, 20)
        Me.txtDB_TYPE.TabIndex = 1
        '
        'lblPR_IS_QPM_AUTO_CALC_ENABLED
        '
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.AutoSize = True
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.Location = New System.Drawing.Point(16, 483)
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.Name = "lblPR_IS_QPM_AUTO_CALC_ENABLED"
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.Size = New System.Drawing.Size(196, 13)
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.TabIndex = 21
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.Text = "PR_IS_QPM_AUTO_CALC_ENABLED:"
        Me.lblPR_IS_QPM_AUTO_CALC_ENABLED.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPROJECT_NAME
        '
        Me.txtPROJECT_NAME.Location = New System.Drawing.Point(219, 19)
        Me.txtPROJECT_NAME.Name = "txtPROJECT_NAME"
        Me.txtPROJECT_NAME.Size = New System.Drawing.Size(389, 20)
        Me.txtPROJECT_NAME.TabIndex = 0
        '
        'lblPR_SMART_REPOSITORY_ENABLED
        '
        Me.lblPR_SMART_REPOSITORY_ENABLED.AutoSize = True
        Me.lblPR_SMART_REPOSITORY_ENABLED.Location = New System.Drawing.Point(11, 460)
        Me.lblPR_SMART_REPOSITORY_ENABLED.Name = "lblPR_SMART_REPOSITORY_ENABLED"
        Me.lblPR_SMART_REPOSITORY_ENABLED.Size = New System.Drawing.Size(201, 13)
        Me.lblPR_SMART_REPOSITORY_ENABLED.TabIndex = 19
        Me.lblPR_SMART_REPOSITORY_ENABLED.Text = "PR_SMART_REPOSITORY_ENABLED:"
        Me.lblPR_SMART_REPOSITORY_ENABLED.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPR_IS_UNICODE
        '
        Me.lblPR_IS_UNICODE.AutoSize = True
        Me.lblPR_IS_UNICODE.Location = New System.Drawing.Point(116, 437)
        Me.lblPR_IS_UNICODE.Name = "lblPR_IS_UNICODE"
        Me.lblPR_IS_UNICODE.Size = New System.Drawing.Size(96, 13)
        Me.lblPR_IS_UNICODE.TabIndex = 18
        Me.lblPR_IS_UNICODE.Text = "PR_IS_UNICODE:"
        Me.lblPR_IS_UNICODE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPROJECT_UID
        '
        Me.lblPROJECT_UID.AutoSize = True
        Me.lblPROJECT_UID.Location = New System.Drawing.Point(128, 414)
        Me.lblPROJECT_UID.Name = "lblPROJECT_UID"
        Me.lblPROJECT_UID.Size = New System.Drawing.Size(84, 13)
        Me.lblPROJECT_UID.TabIndex = 17
        Me.lblPROJECT_UID.Text = "PROJECT_UID:"
        Me.lblPROJECT_UID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIS_TEMPLATE
        '
        Me.lblIS_TEMPLATE.AutoSize = True
        Me.lblIS_TEMPLATE.Location = New System.Drawing.Point(129, 391)
        Me.lblIS_TEMPLATE.Name = "lblIS_TEMPLATE"
        Me.lblIS_TEMPLATE.Size = New System.Drawing.Size(83, 13)
        Me.lblIS_TEMPLATE.TabIndex = 16
        Me.lblIS_TEMPLATE.Text = "IS_TEMPLATE:"
        Me.lblIS_TEMPLATE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPROJECT_TYPE
        '
        Me.lblPROJECT_TYPE.AutoSize = True
        Me.lblPROJECT_TYPE.Location = New System.Drawing.Point(119, 368)
        Me.lblPROJECT_TYPE.Name = "lblPROJECT_TYPE"
        Me.lblPROJECT_TYPE.Size = New System.Drawing.Size(93, 13)
        Me.lblPROJECT_TYPE.TabIndex = 15
        Me.lblPROJECT_TYPE.Text = "PROJECT_TYPE:"
        Me.lblPROJECT_TYPE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPR_LANGUAGE
        '
        Me.lblPR_LANGUAGE.AutoSize = True
        Me.lblPR_LANGUAGE.Location = New System.Drawing.Point(122, 345)
        Me.lblPR_LANGUAGE.Name = "lblPR_LANGUAGE"
        Me.lblPR_LANGUAGE.Size = New System.Drawing.Size(90, 13)
        Me.lblPR_LANGUAGE.TabIndex = 14
        Me.lblPR_LANGUAGE.Text = "PR_LANGUAGE:"
        Me.lblPR_LANGUAGE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVM_REPOSITORY
        '
        Me.lblVM_REPOSITORY.AutoSize = True
        Me.lblVM_REPOSITORY.Location = New System.Drawing.Point(110, 322)
        Me.lblVM_REPOSITORY.Name = "lblVM_REPOSITORY"
        Me.lblVM_REPOSITORY.Size = New System.Drawing.Size(102, 13)
        Me.lblVM_REPOSITORY.TabIndex = 13
        Me.lblVM_REPOSITORY.Text = "VM_REPOSITORY:"
        Me.lblVM_REPOSITORY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSAQ_IS_ACTIVE
        '
        Me.lblSAQ_IS_ACTIVE.AutoSize = True
        Me.lblSAQ_IS_ACTIVE.Location = New System.Drawing.Point(120, 299)
        Me.lblSAQ_IS_ACTIVE.Name = "lblSAQ_IS_ACTIVE"
        Me.lblSAQ_IS_ACTIVE.Size = New System.Drawing.Size(92, 13)
        Me.lblSAQ_IS_ACTIVE.TabIndex = 12
        Me.lblSAQ_IS_ACTIVE.Text = "SAQ_IS_ACTIVE:"
        Me.lblSAQ_IS_ACTIVE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPR_IS_ACTIVE
        '
        Me.lblPR_IS_ACTIVE.AutoSize = True
        Me.lblPR_IS_ACTIVE.Location = New System.Drawing.Point(127, 276)
        Me.lblPR_IS_ACTIVE.Name = "lblPR_IS_ACTIVE"
        Me.lblPR_IS_ACTIVE.Size = New System.Drawing.Size(85, 13)
        Me.lblPR_IS_ACTIVE.TabIndex = 11
        Me.lblPR_IS_ACTIVE.Text = "PR_IS_ACTIVE:"
        Me.lblPR_IS_ACTIVE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUSERS_QUOTA
        '
        Me.lblUSERS_QUOTA.AutoSize = True
        Me.lblUSERS_QUOTA.Location = New System.Drawing.Point(121, 253)
        Me.lblUSERS_QUOTA.Name = "lblUSERS_QUOTA"
        Me.lblUSERS_QUOTA.Size = New System.Drawing.Size(91, 13)
        Me.lblUSERS_QUOTA.TabIndex = 10
        Me.lblUSERS_QUOTA.Text = "USERS_QUOTA:"
        Me.lblUSERS_QUOTA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPHYSICAL_DIRECTORY
        '
        Me.lblPHYSICAL_DIRECTORY.AutoSize = True
        Me.lblPHYSICAL_DIRECTORY.Location = New System.Drawing.Point(81, 230)
        Me.lblPHYSICAL_DIRECTORY.Name = "lblPHYSICAL_DIRECTORY"
        Me.lblPHYSICAL_DIRECTORY.Size = New System.Drawing.Size(131, 13)
        Me.lblPHYSICAL_DIRECTORY.TabIndex = 9
        Me.lblPHYSICAL_DIRECTORY.Text = "PHYSICAL_DIRECTORY:"
        Me.lblPHYSICAL_DIRECTORY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPR_HAS_VCSDB
        '
        Me.lblPR_HAS_VCSDB.AutoSize = True
        Me.lblPR_HAS_VCSDB.Location = New System.Drawing.Point(117, 207)
        Me.lblPR_HAS_VCSDB.Name = "lblPR_HAS_VCSDB"
        Me.lblPR_HAS_VCSDB.Size = New System.Drawing.Size(95, 13)
        Me.lblPR_HAS_VCSDB.TabIndex = 8
        Me.lblPR_HAS_VCSDB.Text = "PR_HAS_VCSDB:"
        Me.lblPR_HAS_VCSDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDB_USER_PASS
        '
        Me.lblDB_USER_PASS.AutoSize = True
        Me.lblDB_USER_PASS.Location = New System.Drawing.Point(117, 184)
        Me.lblDB_USER_PASS.Name = "lblDB_USER_PASS"
        Me.lblDB_USER_PASS.Size = New System.Drawing.Size(95, 13)
        Me.lblDB_USER_PASS.TabIndex = 7
        Me.lblDB_USER_PASS.Text = "DB_USER_PASS:"
        Me.lblDB_USER_PASS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBSERVER_NAME
        '
        Me.lblDBSERVER_NAME.AutoSize = True
        Me.lblDBSERVER_NAME.Location = New System.Drawing.Point(106, 161)
        Me.lblDBSERVER_NAME.Name = "lblDBSERVER_NAME"
        Me.lblDBSERVER_NAME.Size = New System.Drawing.Size(106, 13)
        Me.lblDBSERVER_NAME.TabIndex = 6
        Me.lblDBSERVER_NAME.Text = "DBSERVER_NAME:"
        Me.lblDBSERVER_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDB_NAME
        '
        Me.lblDB_NAME.AutoSize = True
        Me.lblDB_NAME.Location = New System.Drawing.Point(150, 138)
        Me.lblDB_NAME.Name = "lblDB_NAME"
        Me.lblDB_NAME.Size = New System.Drawing.Size(62, 13)
        Me.lblDB_NAME.TabIndex = 5
        Me.lblDB_NAME.Text = "DB_NAME:"
        Me.lblDB_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDB_NATIVE_AUTHENTICATION
        '
        Me.lblDB_NATIVE_AUTHENTICATION.AutoSize = True
        Me.lblDB_NATIVE_AUTHENTICATION.Location = New System.Drawing.Point(42, 115)
        Me.lblDB_NATIVE_AUTHENTICATION.Name = "lblDB_NATIVE_AUTHENTICATION"
        Me.lblDB_NATIVE_AUTHENTICATION.Size = New System.Drawing.Size(171, 13)
        Me.lblDB_NATIVE_AUTHENTICATION.TabIndex = 4
        Me.lblDB_NATIVE_AUTHENTICATION.Text = "DB_NATIVE_AUTHENTICATION:"
        Me.lblDB_NATIVE_AUTHENTICATION.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDB_CONNSTR_FORMAT
        '
        Me.lblDB_CONNSTR_FORMAT.AutoSize = True
        Me.lblDB_CONNSTR_FORMAT.Location = New System.Drawing.Point(78, 92)
        Me.lblDB_CONNSTR_FORMAT.Name = "lblDB_CONNSTR_FORMAT"
        Me.lblDB_CONNSTR_FORMAT.Size = New System.Drawing.Size(135, 13)
        Me.lblDB_CONNSTR_FORMAT.TabIndex = 3
        Me.lblDB_CONNSTR_FORMAT.Text = "DB_CONNSTR_FORMAT:"
        Me.lblDB_CONNSTR_FORMAT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDESCRIPTION
        '
        Me.lblDESCRIPTION.AutoSize = True
        Me.lblDESCRIPTION.Location = New System.Drawing.Point(130, 69)
        Me.lblDESCRIPTION.Name = "lblDESCRIPTION"
        Me.lblDESCRIPTION.Size = New System.Drawing.Size(83, 13)
        Me.lblDESCRIPTION.TabIndex = 2
        Me.lblDESCRIPTION.Text = "DESCRIPTION:"
        Me.lblDESCRIPTION.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDB_TYPE
        '
        Me.lblDB_TYPE.AutoSize = True
        Me.lblDB_TYPE.Location = New System.Drawing.Point(154, 46)
        Me.lblDB_TYPE.Name = "lblDB_TYPE"
        Me.lblDB_TYPE.Size = New System.Drawing.Size(59, 13)
        Me.lblDB_TYPE.TabIndex = 1
        Me.lblDB_TYPE.Text = "DB_TYPE:"
        Me.lblDB_TYPE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProject_Name
        '
        Me.lblProject_Name.AutoSize = True
        Me.lblProject_Name.Location = New System.Drawing.Point(117, 23)
        Me.lblProject_Name.Name = "lblProject_Name"
        Me.lblProject_Name.Size = New System.Drawing.Size(96, 13)
        Me.lblProject_Name.TabIndex = 0
        Me.lblProject_Name.Text = "PROJECT_NAME:"
        Me.lblProject_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpGlobal
        '
        Me.grpGlobal.Controls.Add(Me.lblPHYSICAL_DIRECTORYGlobalChange)
        Me.grpGlobal.Controls.Add(Me.lblDB_USER_PASSGlobalChange)
        Me.grpGlobal.Controls.Add(Me.lblDBSERVER_NAMEGlobalChange)
        Me.grpGlobal.Controls.Add(Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange)
        Me.grpGlobal.Controls.Add(Me.lblDB_CONNSTR_FORMATGlobalChange)
        Me.grpGlobal.Controls.Add(Me.lblDB_TYPEGlobalChange)
        Me.grpGlobal.Controls.Add(Me.radUxToWin)
        Me.grpGlobal.Controls.Add(Me.radWinToUx)
        Me.grpGlobal.Controls.Add(Me.lblNote)
        Me.grpGlobal.Controls.Add(Me.btnApplyAllGlobal)
        Me.grpGlobal.Controls.Add(Me.txtPHYSICAL_DIRECTORYGlobal)
        Me.grpGlobal.Controls.Add(Me.lblPHYSICAL_DIRECTORYGlobal)
        Me.grpGlobal.Controls.Add(Me.txtDB_USER_PASSGlobal)
        Me.grpGlobal.Controls.Add(Me.lblDB_USER_PASSGlobal)
        Me.grpGlobal.Controls.Add(Me.txtDBSERVER_NAMEGlobal)
        Me.grpGlobal.Controls.Add(Me.lblDBSERVER_NAMEGlobal)
        Me.grpGlobal.Controls.Add(Me.txtDB_NATIVE_AUTHENTICATIONGlobal)
        Me.grpGlobal.Controls.Add(Me.lblDB_NATIVE_AUTHENTICATIONGlobal)
        Me.grpGlobal.Controls.Add(Me.txtDB_CONNSTR_FORMATGlobal)
        Me.grpGlobal.Controls.Add(Me.lblDB_CONNSTR_FORMATGlobal)
        Me.grpGlobal.Controls.Add(Me.txtDB_TYPEGlobal)
        Me.grpGlobal.Controls.Add(Me.lblDB_TYPEGlobal)
        Me.grpGlobal.Controls.Add(Me.btnResetGlobal)
        Me.grpGlobal.Location = New System.Drawing.Point(256, 539)
        Me.grpGlobal.Name = "grpGlobal"
        Me.grpGlobal.Size = New System.Drawing.Size(696, 281)
        Me.grpGlobal.TabIndex = 34
        Me.grpGlobal.TabStop = False
        Me.grpGlobal.Text = "Global Changes"
        '
        'lblPHYSICAL_DIRECTORYGlobalChange
        '
        Me.lblPHYSICAL_DIRECTORYGlobalChange.AutoSize = True
        Me.lblPHYSICAL_DIRECTORYGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblPHYSICAL_DIRECTORYGlobalChange.Location = New System.Drawing.Point(611, 152)
        Me.lblPHYSICAL_DIRECTORYGlobalChange.Name = "lblPHYSICAL_DIRECTORYGlobalChange"
        Me.lblPHYSICAL_DIRECTORYGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblPHYSICAL_DIRECTORYGlobalChange.TabIndex = 36
        Me.lblPHYSICAL_DIRECTORYGlobalChange.Text = "Label6"
        '
        'lblDB_USER_PASSGlobalChange
        '
        Me.lblDB_USER_PASSGlobalChange.AutoSize = True
        Me.lblDB_USER_PASSGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblDB_USER_PASSGlobalChange.Location = New System.Drawing.Point(611, 125)
        Me.lblDB_USER_PASSGlobalChange.Name = "lblDB_USER_PASSGlobalChange"
        Me.lblDB_USER_PASSGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblDB_USER_PASSGlobalChange.TabIndex = 35
        Me.lblDB_USER_PASSGlobalChange.Text = "Label5"
        '
        'lblDBSERVER_NAMEGlobalChange
        '
        Me.lblDBSERVER_NAMEGlobalChange.AutoSize = True
        Me.lblDBSERVER_NAMEGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblDBSERVER_NAMEGlobalChange.Location = New System.Drawing.Point(611, 98)
        Me.lblDBSERVER_NAMEGlobalChange.Name = "lblDBSERVER_NAMEGlobalChange"
        Me.lblDBSERVER_NAMEGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblDBSERVER_NAMEGlobalChange.TabIndex = 34
        Me.lblDBSERVER_NAMEGlobalChange.Text = "Label4"
        '
        'lblDB_NATIVE_AUTHENTICATIONGlobalChange
        '
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.AutoSize = True
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.Location = New System.Drawing.Point(611, 71)
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.Name = "lblDB_NATIVE_AUTHENTICATIONGlobalChange"
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.TabIndex = 33
        Me.lblDB_NATIVE_AUTHENTICATIONGlobalChange.Text = "Label3"
        '
        'lblDB_CONNSTR_FORMATGlobalChange
        '
        Me.lblDB_CONNSTR_FORMATGlobalChange.AutoSize = True
        Me.lblDB_CONNSTR_FORMATGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblDB_CONNSTR_FORMATGlobalChange.Location = New System.Drawing.Point(611, 44)
        Me.lblDB_CONNSTR_FORMATGlobalChange.Name = "lblDB_CONNSTR_FORMATGlobalChange"
        Me.lblDB_CONNSTR_FORMATGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblDB_CONNSTR_FORMATGlobalChange.TabIndex = 32
        Me.lblDB_CONNSTR_FORMATGlobalChange.Text = "Label2"
        '
        'lblDB_TYPEGlobalChange
        '
        Me.lblDB_TYPEGlobalChange.AutoSize = True
        Me.lblDB_TYPEGlobalChange.ForeColor = System.Drawing.Color.Red
        Me.lblDB_TYPEGlobalChange.Location = New System.Drawing.Point(611, 17)
        Me.lblDB_TYPEGlobalChange.Name = "lblDB_TYPEGlobalChange"
        Me.lblDB_TYPEGlobalChange.Size = New System.Drawing.Size(39, 13)
        Me.lblDB_TYPEGlobalChange.TabIndex = 31
        Me.lblDB_TYPEGlobalChange.Text = "Label1"
        '
        'radUxToWin
        '
        Me.radUxToWin.AutoSize = True
        Me.radUxToWin.Location = New System.Drawing.Point(495, 193)
        Me.radUxToWin.Name = "radUxToWin"
        Me.radUxToWin.Size = New System.Drawing.Size(107, 17)
        Me.radUxToWin.TabIndex = 28
        Me.radUxToWin.Text = "Use Windows FS"
        Me.radUxToWin.UseVisualStyleBackColor = True
        '
        'radWinToUx
        '
        Me.radWinToUx.AutoSize = True
        Me.radWinToUx.Location = New System.Drawing.Point(495, 170)
        Me.radWinToUx.Name = "radWinToUx"
        Me.radWinToUx.Size = New System.Drawing.Size(84, 17)
        Me.radWinToUx.TabIndex = 27
        Me.radWinToUx.Text = "Use Unix FS"
        Me.radWinToUx.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(6, 214)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(587, 64)
        Me.lblNote.TabIndex = 26
        Me.lblNote.Text = resources.GetString("lblNote.Text")
        '
        'btnApplyAllGlobal
        '
        Me.btnApplyAllGlobal.ForeColor = System.Drawing.Color.Red
        Me.btnApplyAllGlobal.Location = New System.Drawing.Point(614, 170)
        Me.btnApplyAllGlobal.Name = "btnApplyAllGlobal"
        Me.btnApplyAllGlobal.Size = New System.Drawing.Size(75, 23)
        Me.btnApplyAllGlobal.TabIndex = 29
        Me.btnApplyAllGlobal.Text = "Apply"
        Me.btnApplyAllGlobal.UseVisualStyleBackColor = True
        '
        'txtPHYSICAL_DIRECTORYGlobal
        '
        Me.txtPHYSICAL_DIRECTORYGlobal.Location = New System.Drawing.Point(219, 148)
        Me.txtPHYSICAL_DIRECTORYGlobal.Name = "txtPHYSICAL_DIRECTORYGlobal"
        Me.txtPHYSICAL_DIRECTORYGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtPHYSICAL_DIRECTORYGlobal.TabIndex = 28
        '
        'lblPHYSICAL_DIRECTORYGlobal
        '
        Me.lblPHYSICAL_DIRECTORYGlobal.AutoSize = True
        Me.lblPHYSICAL_DIRECTORYGlobal.Location = New System.Drawing.Point(82, 152)
        Me.lblPHYSICAL_DIRECTORYGlobal.Name = "lblPHYSICAL_DIRECTORYGlobal"
        Me.lblPHYSICAL_DIRECTORYGlobal.Size = New System.Drawing.Size(131, 13)
        Me.lblPHYSICAL_DIRECTORYGlobal.TabIndex = 12
        Me.lblPHYSICAL_DIRECTORYGlobal.Text = "PHYSICAL_DIRECTORY:"
        '
        'txtDB_USER_PASSGlobal
        '
        Me.txtDB_USER_PASSGlobal.Location = New System.Drawing.Point(219, 121)
        Me.txtDB_USER_PASSGlobal.Name = "txtDB_USER_PASSGlobal"
        Me.txtDB_USER_PASSGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtDB_USER_PASSGlobal.TabIndex = 27
        '
        'lblDB_USER_PASSGlobal
        '
        Me.lblDB_USER_PASSGlobal.AutoSize = True
        Me.lblDB_USER_PASSGlobal.Location = New System.Drawing.Point(120, 125)
        Me.lblDB_USER_PASSGlobal.Name = "lblDB_USER_PASSGlobal"
        Me.lblDB_USER_PASSGlobal.Size = New System.Drawing.Size(95, 13)
        Me.lblDB_USER_PASSGlobal.TabIndex = 10
        Me.lblDB_USER_PASSGlobal.Text = "DB_USER_PASS:"
        '
        'txtDBSERVER_NAMEGlobal
        '
        Me.txtDBSERVER_NAMEGlobal.Location = New System.Drawing.Point(219, 94)
        Me.txtDBSERVER_NAMEGlobal.Name = "txtDBSERVER_NAMEGlobal"
        Me.txtDBSERVER_NAMEGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtDBSERVER_NAMEGlobal.TabIndex = 26
        '
        'lblDBSERVER_NAMEGlobal
        '
        Me.lblDBSERVER_NAMEGlobal.AutoSize = True
        Me.lblDBSERVER_NAMEGlobal.Location = New System.Drawing.Point(106, 98)
        Me.lblDBSERVER_NAMEGlobal.Name = "lblDBSERVER_NAMEGlobal"
        Me.lblDBSERVER_NAMEGlobal.Size = New System.Drawing.Size(106, 13)
        Me.lblDBSERVER_NAMEGlobal.TabIndex = 8
        Me.lblDBSERVER_NAMEGlobal.Text = "DBSERVER_NAME:"
        '
        'txtDB_NATIVE_AUTHENTICATIONGlobal
        '
        Me.txtDB_NATIVE_AUTHENTICATIONGlobal.Location = New System.Drawing.Point(219, 67)
        Me.txtDB_NATIVE_AUTHENTICATIONGlobal.Name = "txtDB_NATIVE_AUTHENTICATIONGlobal"
        Me.txtDB_NATIVE_AUTHENTICATIONGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtDB_NATIVE_AUTHENTICATIONGlobal.TabIndex = 25
        '
        'lblDB_NATIVE_AUTHENTICATIONGlobal
        '
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.AutoSize = True
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.Location = New System.Drawing.Point(42, 71)
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.Name = "lblDB_NATIVE_AUTHENTICATIONGlobal"
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.Size = New System.Drawing.Size(171, 13)
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.TabIndex = 6
        Me.lblDB_NATIVE_AUTHENTICATIONGlobal.Text = "DB_NATIVE_AUTHENTICATION:"
        '
        'txtDB_CONNSTR_FORMATGlobal
        '
        Me.txtDB_CONNSTR_FORMATGlobal.Location = New System.Drawing.Point(219, 40)
        Me.txtDB_CONNSTR_FORMATGlobal.Name = "txtDB_CONNSTR_FORMATGlobal"
        Me.txtDB_CONNSTR_FORMATGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtDB_CONNSTR_FORMATGlobal.TabIndex = 24
        '
        'lblDB_CONNSTR_FORMATGlobal
        '
        Me.lblDB_CONNSTR_FORMATGlobal.AutoSize = True
        Me.lblDB_CONNSTR_FORMATGlobal.Location = New System.Drawing.Point(78, 44)
        Me.lblDB_CONNSTR_FORMATGlobal.Name = "lblDB_CONNSTR_FORMATGlobal"
        Me.lblDB_CONNSTR_FORMATGlobal.Size = New System.Drawing.Size(135, 13)
        Me.lblDB_CONNSTR_FORMATGlobal.TabIndex = 4
        Me.lblDB_CONNSTR_FORMATGlobal.Text = "DB_CONNSTR_FORMAT:"
        '
        'txtDB_TYPEGlobal
        '
        Me.txtDB_TYPEGlobal.Location = New System.Drawing.Point(219, 13)
        Me.txtDB_TYPEGlobal.Name = "txtDB_TYPEGlobal"
        Me.txtDB_TYPEGlobal.Size = New System.Drawing.Size(387, 20)
        Me.txtDB_TYPEGlobal.TabIndex = 23
        '
        'lblDB_TYPEGlobal
        '
        Me.lblDB_TYPEGlobal.AutoSize = True
        Me.lblDB_TYPEGlobal.Location = New System.Drawing.Point(153, 17)
        Me.lblDB_TYPEGlobal.Name = "lblDB_TYPEGlobal"
        Me.lblDB_TYPEGlobal.Size = New System.Drawing.Size(59, 13)
        Me.lblDB_TYPEGlobal.TabIndex = 2
        Me.lblDB_TYPEGlobal.Text = "DB_TYPE:"
        '
        'btnResetGlobal
        '
        Me.btnResetGlobal.Location = New System.Drawing.Point(614, 193)
        Me.btnResetGlobal.Name = "btnResetGlobal"
        Me.btnResetGlobal.Size = New System.Drawing.Size(75, 23)
        Me.btnResetGlobal.TabIndex = 30
        Me.btnResetGlobal.Text = "Reset"
        Me.btnResetGlobal.UseVisualStyleBackColor = True
        '
        'frmModifyDbid_ALM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(959, 842)
        Me.Controls.Add(Me.grpGlobal)
        Me.Controls.Add(Me.grpDbid)
        Me.Controls.Add(Me.sbMainStatus)
        Me.Controls.Add(Me.btnDirectory)
        Me.Controls.Add(Me.lblRepoPath)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.tvwDirectory)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmModifyDbid_ALM"
        Me.Text = "ModifyDbid_ALM"
        Me.grpDbid.ResumeLayout(False)
        Me.grpDbid.PerformLayout()
        Me.grpGlobal.ResumeLayout(False)
        Me.grpGlobal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvwDirectory As System.Windows.Forms.TreeView
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lblRepoPath As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnDirectory As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents sbMainStatus As System.Windows.Forms.StatusBar
    Friend WithEvents grpDbid As System.Windows.Forms.GroupBox
    Friend WithEvents txtPROJECT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_SMART_REPOSITORY_ENABLED As System.Windows.Forms.Label
    Friend WithEvents lblPR_IS_UNICODE As System.Windows.Forms.Label
    Friend WithEvents lblPROJECT_UID As System.Windows.Forms.Label
    Friend WithEvents lblIS_TEMPLATE As System.Windows.Forms.Label
    Friend WithEvents lblPROJECT_TYPE As System.Windows.Forms.Label
    Friend WithEvents lblPR_LANGUAGE As System.Windows.Forms.Label
    Friend WithEvents lblVM_REPOSITORY As System.Windows.Forms.Label
    Friend WithEvents lblSAQ_IS_ACTIVE As System.Windows.Forms.Label
    Friend WithEvents lblPR_IS_ACTIVE As System.Windows.Forms.Label
    Friend WithEvents lblUSERS_QUOTA As System.Windows.Forms.Label
    Friend WithEvents lblPHYSICAL_DIRECTORY As System.Windows.Forms.Label
    Friend WithEvents lblPR_HAS_VCSDB As System.Windows.Forms.Label
    Friend WithEvents lblDB_USER_PASS As System.Windows.Forms.Label
    Friend WithEvents lblDBSERVER_NAME As System.Windows.Forms.Label
    Friend WithEvents lblDB_NAME As System.Windows.Forms.Label
    Friend WithEvents lblDB_NATIVE_AUTHENTICATION As System.Windows.Forms.Label
    Friend WithEvents lblDB_CONNSTR_FORMAT As System.Windows.Forms.Label
    Friend WithEvents lblDESCRIPTION As System.Windows.Forms.Label
    Friend WithEvents lblDB_TYPE As System.Windows.Forms.Label
    Friend WithEvents lblProject_Name As System.Windows.Forms.Label
    Friend WithEvents lblPR_IS_QPM_AUTO_CALC_ENABLED As System.Windows.Forms.Label
    Friend WithEvents txtDESCRIPTION As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_IS_QPM_AUTO_CALC_ENABLED As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_SMART_REPOSITORY_ENABLED As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_IS_UNICODE As System.Windows.Forms.TextBox
    Friend WithEvents txtPROJECT_UID As System.Windows.Forms.TextBox
    Friend WithEvents txtIS_TEMPLATE As System.Windows.Forms.TextBox
    Friend WithEvents txtPROJECT_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_LANGUAGE As System.Windows.Forms.TextBox
    Friend WithEvents txtVM_REPOSITORY As System.Windows.Forms.TextBox
    Friend WithEvents txtSAQ_IS_ACTIVE As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_IS_ACTIVE As System.Windows.Forms.TextBox
    Friend WithEvents txtUSERS_QUOTA As System.Windows.Forms.TextBox
    Friend WithEvents txtPHYSICAL_DIRECTORY As System.Windows.Forms.TextBox
    Friend WithEvents txtPR_HAS_VCSDB As System.Windows.Forms.TextBox
    Friend WithEvents txtDB_USER_PASS As System.Windows.Forms.TextBox
    Friend WithEvents txtDBSERVER_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtDB_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtDB_NATIVE_AUTHENTICATION As System.Windows.Forms.TextBox
    Friend WithEvents txtDB_CONNSTR_FORMAT As System.Windows.Forms.TextBox
    Friend WithEvents txtDB_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents grpGlobal As System.Windows.Forms.GroupBox
    Friend WithEvents lblOSType As System.Windows.Forms.Label
    Friend WithEvents btnResetGlobal As System.Windows.Forms.Button
    Friend WithEvents btnApplySingle As System.Windows.Forms.Button
    Friend WithEvents btnResetSingle As System.Windows.Forms.Button
    Friend WithEvents txtPHYSICAL_DIRECTORYGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblPHYSICAL_DIRECTORYGlobal As System.Windows.Forms.Label
    Friend WithEvents txtDB_USER_PASSGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblDB_USER_PASSGlobal As System.Windows.Forms.Label
    Friend WithEvents txtDBSERVER_NAMEGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblDBSERVER_NAMEGlobal As System.Windows.Forms.Label
    Friend WithEvents txtDB_NATIVE_AUTHENTICATIONGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblDB_NATIVE_AUTHENTICATIONGlobal As System.Windows.Forms.Label
    Friend WithEvents txtDB_CONNSTR_FORMATGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblDB_CONNSTR_FORMATGlobal As System.Windows.Forms.Label
    Friend WithEvents txtDB_TYPEGlobal As System.Windows.Forms.TextBox
    Friend WithEvents lblDB_TYPEGlobal As System.Windows.Forms.Label
    Friend WithEvents btnApplyAllGlobal As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents radUxToWin As System.Windows.Forms.RadioButton
    Friend WithEvents radWinToUx As System.Windows.Forms.RadioButton
    Friend WithEvents lblPHYSICAL_DIRECTORYGlobalChange As System.Windows.Forms.Label
    Friend WithEvents lblDB_USER_PASSGlobalChange As System.Windows.Forms.Label
    Friend WithEvents lblDBSERVER_NAMEGlobalChange As System.Windows.Forms.Label
    Friend WithEvents lblDB_NATIVE_AUTHENTICATIONGlobalChange As System.Windows.Forms.Label
    Friend WithEvents lblDB_CONNSTR_FORMATGlobalChange As System.Windows.Forms.Label
    Friend WithEvents lblDB_TYPEGlobalChange As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
