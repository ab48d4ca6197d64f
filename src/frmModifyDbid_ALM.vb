''' <summary>
''' Edits the dbid.xml project description files found under a chosen repository folder, either one
''' file at a time or by pushing a few global values into every file in the tree. Choosing a folder
''' builds a tree view of its subfolders and dbid.xml files. Selecting a file node reads it into
''' form-level string fields and copies those into the matching text boxes. Saving writes a
''' timestamped backup from the fields, which hold the file as last read, and then rewrites dbid.xml
''' from the text boxes, so Read_dbidXML and PopulateGUI must run before either writer. The global
''' apply runs the same read, fill, override, backup and write sequence for each dbid.xml node, and
''' changes the physical directory by swapping the part before its "qc" folder and converting
''' slashes.
''' </summary>
Public Class frmModifyDbid_ALM
    ''' <summary>
    ''' These fields hold the selected dbid.xml as last read from disk, while the text boxes hold
    ''' the edited copy. PopulateGUI copies fields to boxes and WriteBackup_dbidXML saves from the
    ''' fields, which is why a backup records the file as it was before the edits now being saved.
    ''' </summary>
    Dim strPROJECT_NAME As String
    Dim strDB_TYPE As String
    Dim strDESCRIPTION As String
    Dim strDB_CONNSTR_FORMAT As String
    Dim strDB_NATIVE_AUTHENTICATION As String
    Dim strDB_NAME As String
    Dim strDBSERVER_NAME As String
    Dim strDB_USER_PASS As String
    Dim strPR_HAS_VCSDB As String
    Dim strPHYSICAL_DIRECTORY As String
    Dim strUSERS_QUOTA As String
    Dim strPR_IS_ACTIVE As String
    Dim strSAQ_IS_ACTIVE As String
    Dim strVM_REPOSITORY As String
    Dim strPR_LANGUAGE As String
    Dim strPROJECT_TYPE As String
    Dim strIS_TEMPLATE As String
    Dim strPROJECT_UID As String
    Dim strPR_IS_UNICODE As String
    Dim strPR_SMART_REPOSITORY_ENABLED As String
    Dim strPR_IS_QPM_AUTO_CALC_ENABLED As String

    ''' <summary>
    ''' The dialog result is not checked, so Cancel leaves the previous path in place. The tree is
    ''' rebuilt even when the path stays the same. Both groups are re-enabled whatever is chosen.
    ''' </summary>
    Private Sub btnDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDirectory.Click
        ' The form is emptied and both groups are disabled while the dialog is open, so no edit or
        ' global apply can act on the old tree.
        ClearFields()
        tvwDirectory.Nodes.Clear()
        grpDbid.Enabled = False
        grpGlobal.Enabled = False
        FolderBrowserDialog1.ShowDialog()
        ' TextChanged fires only when the text really changes, so when the dialog returns the same
        ' path the handler is called directly to rebuild the tree; otherwise the assignment on the
        ' next line triggers it.
        If txtPath.Text = FolderBrowserDialog1.SelectedPath Then txtPath_TextChanged(txtPath, EventArgs.Empty)
        txtPath.Text = FolderBrowserDialog1.SelectedPath
        ' The fresh tree has no selected file node, so single-file apply and reset stay off until
        ' AfterSelect picks a dbid.xml.
        btnApplySingle.Enabled = False
        btnResetSingle.Enabled = False
        grpGlobal.Enabled = True
        grpDbid.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on every change of the path text, typing included, and rebuilds the tree from scratch.
    ''' </summary>
    Private Sub txtPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged
        Try
            ClearFields()
            tvwDirectory.Nodes.Clear()
            sbMainStatus.Text = "Searching directory, please wait..."
            Dim myNode As TreeNode
            ' The root is keyed and labelled with the full path and gets no Tag; FindFiles adds
            ' the chosen folder itself as a child under it, tagged with its path.
            myNode = tvwDirectory.Nodes.Add(txtPath.Text, txtPath.Text, 0, 1)
            FindFiles(txtPath.Text, True, myNode)
            sbMainStatus.Text = "Search complete!!!"
        Catch ex As Exception
            sbMainStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Adds one node for the folder at path under myNode, tagged with its full path, then walks its
    ''' entries: subfolders recurse with the new node as parent, and only files named dbid.xml
    ''' become leaf nodes tagged with their full file path. Folders named ProjRep, sa or productData
    ''' are skipped along with their whole subtree, and nothing is added when Recursive is False.
    ''' Each call catches its own exceptions, so an unreadable folder ends only that branch and the
    ''' parent loop goes on with its siblings.
    ''' </summary>
    Sub FindFiles(ByVal path As String, _
   ByVal Recursive As Boolean, _
   ByVal myNode As TreeNode)
        'This function recursively enumerates and adds files to the child class
        'of the folder passed in to it. 
        Try
            Dim mychildNode As TreeNode
            Dim mychildFileNode As TreeNode
            Dim fsio As IO.FileSystemInfo
            Dim myDir As New IO.DirectoryInfo(path)
            If Recursive And myDir.Name <> "ProjRep" And myDir.Name <> "sa" And myDir.Name <> "productData" Then
                ' Lets the form repaint and respond between folders during a long scan, since the
                ' walk runs on the UI thread.
                Application.DoEvents()
                mychildNode = myNode.Nodes.Add(myDir.Name, myDir.Name, 0, 1)
                mychildNode.Tag = myDir.FullName
                For Each fsio In myDir.GetFileSystemInfos()
                    ' GetFileSystemInfos returns folders and files together; the existence check
                    ' on the full path tells them apart.
                    If IO.Directory.Exists(fsio.FullName) Then
                        FindFiles(fsio.FullName, Recursive, mychildNode)
                    Else
                        If fsio.Name = "dbid.xml" Then
                            ' Image index 2 marks file leaves, while folders use 0 when unselected
                            ' and 1 when selected.
                            mychildFileNode = mychildNode.Nodes.Add(fsio.Name, fsio.Name, 2, 2)
                            mychildFileNode.Tag = fsio.FullName
                        End If

                    End If
                Next
            End If
        Catch ex As Exception
            sbMainStatus.Text = ex.Message
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both groups stay disabled until a folder is picked through btnDirectory, and the change
    ''' labels start empty because no global box has text yet.
    ''' </summary>
    Private Sub frmModifyDbid_ALM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tvwDirectory.Nodes.Clear()
        lblOSType.Text = ""
        grpGlobal.Enabled = False
        grpDbid.Enabled = False
        lblDB_CONNSTR_FORMATGlobalChange.Text = ""
        lblDB_NATIVE_AUTHENTICATIONGlobalChange.Text = ""
        lblDB_TYPEGlobalChange.Text = ""
        lblDB_USER_PASSGlobalChange.Text = ""
        lblDBSERVER_NAMEGlobalChange.Text = ""
        lblPHYSICAL_DIRECTORYGlobalChange.Text = ""
    End Sub

    ''' <summary>
    ''' The node text decides the action: a dbid.xml leaf loads that file and enables apply and
    ''' reset, and any folder node just clears the boxes. The status bar shows the node's Tag, which
    ''' is a full path for every node except the root.
    ''' </summary>
    Private Sub tvwDirectory_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDirectory.AfterSelect
        sbMainStatus.Text = tvwDirectory.SelectedNode.Tag
        If tvwDirectory.SelectedNode.Text = "dbid.xml" Then
            grpDbid.Text = tvwDirectory.SelectedNode.Tag
            ' Read must come first, because PopulateGUI only copies the fields into the boxes.
            Read_dbidXML(tvwDirectory.SelectedNode.Tag)
            PopulateGUI()
            btnApplySingle.Enabled = True
            btnResetSingle.Enabled = True
        Else
            ClearFields()
            btnApplySingle.Enabled = False
            btnResetSingle.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Loads one dbid.xml into the form-level fields in the element order used by both writers. A
    ''' missing element makes Item return Nothing, and its field is set to Nothing as well.
    ''' </summary>
    Public Sub Read_dbidXML(ByVal strPathFile As String)
        Dim objStreamReader As IO.StreamReader
        Dim strResultText As String
        Dim xmlOurXMLDocument = New Xml.XmlDocument

        Try
            objStreamReader = New IO.StreamReader(strPathFile)
            strResultText = objStreamReader.ReadToEnd()
            ' With no resolver, LoadXml does not fetch external DTDs or entities referenced by the
            ' file.
            xmlOurXMLDocument.XmlResolver = Nothing
            xmlOurXMLDocument.LoadXml(strResultText)
            strPROJECT_NAME = xmlOurXMLDocument.DocumentElement.Item("PROJECT_NAME")?.InnerText
            strDB_TYPE = xmlOurXMLDocument.DocumentElement.Item("DB_TYPE")?.InnerText
            strDESCRIPTION = xmlOurXMLDocument.DocumentElement.Item("DESCRIPTION")?.InnerText
            strDB_CONNSTR_FORMAT = xmlOurXMLDocument.DocumentElement.Item("DB_CONNSTR_FORMAT")?.InnerText
            strDB_NATIVE_AUTHENTICATION = xmlOurXMLDocument.DocumentElement.Item("DB_NATIVE_AUTHENTICATION")?.InnerText
            strDB_NAME = xmlOurXMLDocument.DocumentElement.Item("DB_NAME")?.InnerText
            strDBSERVER_NAME = xmlOurXMLDocument.DocumentElement.Item("DBSERVER_NAME")?.InnerText
            strDB_USER_PASS = xmlOurXMLDocument.DocumentElement.Item("DB_USER_PASS")?.InnerText
            strPR_HAS_VCSDB = xmlOurXMLDocument.DocumentElement.Item("PR_HAS_VCSDB")?.InnerText
            strPHYSICAL_DIRECTORY = xmlOurXMLDocument.DocumentElement.Item("PHYSICAL_DIRECTORY")?.InnerText
            strUSERS_QUOTA = xmlOurXMLDocument.DocumentElement.Item("USERS_QUOTA")?.InnerText
            strPR_IS_ACTIVE = xmlOurXMLDocument.DocumentElement.Item("PR_IS_ACTIVE")?.InnerText
            strSAQ_IS_ACTIVE = xmlOurXMLDocument.DocumentElement.Item("SAQ_IS_ACTIVE")?.InnerText
            strVM_REPOSITORY = xmlOurXMLDocument.DocumentElement.Item("VM_REPOSITORY")?.InnerText
            strPR_LANGUAGE = xmlOurXMLDocument.DocumentElement.Item("PR_LANGUAGE")?.InnerText
            strPROJECT_TYPE = xmlOurXMLDocument.DocumentElement.Item("PROJECT_TYPE")?.InnerText
            strIS_TEMPLATE = xmlOurXMLDocument.DocumentElement.Item("IS_TEMPLATE")?.InnerText
            strPROJECT_UID = xmlOurXMLDocument.DocumentElement.Item("PROJECT_UID")?.InnerText
            strPR_IS_UNICODE = xmlOurXMLDocument.DocumentElement.Item("PR_IS_UNICODE")?.InnerText
            strPR_SMART_REPOSITORY_ENABLED = xmlOurXMLDocument.DocumentElement.Item("PR_SMART_REPOSITORY_ENABLED")?.InnerText
            strPR_IS_QPM_AUTO_CALC_ENABLED = xmlOurXMLDocument.DocumentElement.Item("PR_IS_QPM_AUTO_CALC_ENABLED")?.InnerText
            objStreamReader.Close()
            objStreamReader = Nothing
        Catch ex As Exception
            If objStreamReader IsNot Nothing Then objStreamReader.Close()
            sbMainStatus.Text = ex.Message & " Acceptable if using repository from QC 10 or earlier"
        End Try
        objStreamReader = Nothing
        strResultText = Nothing
        xmlOurXMLDocument = Nothing

    End Sub
    ''' <summary>
    ''' Saves the fields, that is the file as last read by Read_dbidXML rather than the edits in the
    ''' boxes, into a new file beside the original. The stub is year, month, day, hour, minute,
    ''' second and millisecond joined by underscores with no zero padding, so a time of 9:05:03.040
    ''' makes the stub end in 9_5_3_40, and the path's dbid.xml becomes that stub plus
    ''' _backup_dbid.xml.
    ''' </summary>
    Public Sub WriteBackup_dbidXML(ByVal strCurrentNode As String)
        Dim xSettings As New Xml.XmlWriterSettings()
        Try
            xSettings.Indent = True ' Use indention
            Dim strFileDateStub As String
            strFileDateStub = DateTime.Now.Year & "_" & DateTime.Now.Month & "_" & DateTime.Now.Day & "_" & DateTime.Now.Hour & "_" & DateTime.Now.Minute & "_" & DateTime.Now.Second & "_" & DateTime.Now.Millisecond
            strCurrentNode = Replace(strCurrentNode, "dbid.xml", (strFileDateStub & "_backup_dbid.xml"))

            Dim xWriter As Xml.XmlWriter = Xml.XmlWriter.Create(strCurrentNode, xSettings)
            With xWriter
                .WriteStartDocument()
                ' The stub appears only in this XML comment and in the status text, not in any
                ' element.
                .WriteComment("Created by ModifyDBID Utility on " & strFileDateStub)
                .WriteStartElement("ProjectDescription")
                .WriteStartElement("PROJECT_NAME")
                ' WriteString with Nothing writes no text, so a field that was missing on read
                ' comes back as an empty element here.
                .WriteString(strPROJECT_NAME)
                .WriteEndElement()
                .WriteStartElement("DB_TYPE")
                .WriteString(strDB_TYPE)
                .WriteEndElement()
                .WriteStartElement("DESCRIPTION")
                .WriteString(strDESCRIPTION)
                .WriteEndElement()
                .WriteStartElement("DB_CONNSTR_FORMAT")
                .WriteString(strDB_CONNSTR_FORMAT)
                .WriteEndElement()
                .WriteStartElement("DB_NATIVE_AUTHENTICATION")
                .WriteString(strDB_NATIVE_AUTHENTICATION)
                .WriteEndElement()
                .WriteStartElement("DB_NAME")
                .WriteString(strDB_NAME)
                .WriteEndElement()
                .WriteStartElement("DBSERVER_NAME")
                .WriteString(strDBSERVER_NAME)
                .WriteEndElement()
                .WriteStartElement("DB_USER_PASS")
                .WriteString(strDB_USER_PASS)
                .WriteEndElement()
                .WriteStartElement("PR_HAS_VCSDB")
                .WriteString(strPR_HAS_VCSDB)
                .WriteEndElement()
                .WriteStartElement("PHYSICAL_DIRECTORY")
                .WriteString(strPHYSICAL_DIRECTORY)
                .WriteEndElement()
                .WriteStartElement("USERS_QUOTA")
                .WriteString(strUSERS_QUOTA)
                .WriteEndElement()
                .WriteStartElement("PR_IS_ACTIVE")
                .WriteString(strPR_IS_ACTIVE)
                .WriteEndElement()
                .WriteStartElement("SAQ_IS_ACTIVE")
                .WriteString(strSAQ_IS_ACTIVE)
                .WriteEndElement()
                .WriteStartElement("VM_REPOSITORY")
                .WriteString(strVM_REPOSITORY)
                .WriteEndElement()
                .WriteStartElement("PR_LANGUAGE")
                .WriteString(strPR_LANGUAGE)
                .WriteEndElement()
                .WriteStartElement("PROJECT_TYPE")
                .WriteString(strPROJECT_TYPE)
                .WriteEndElement()
                .WriteStartElement("IS_TEMPLATE")
                .WriteString(strIS_TEMPLATE)
                .WriteEndElement()
                .WriteStartElement("PROJECT_UID")
                .WriteString(strPROJECT_UID)
                .WriteEndElement()
                .WriteStartElement("PR_IS_UNICODE")
                .WriteString(strPR_IS_UNICODE)
                .WriteEndElement()
                .WriteStartElement("PR_SMART_REPOSITORY_ENABLED")
                .WriteString(strPR_SMART_REPOSITORY_ENABLED)
                .WriteEndElement()
                .WriteStartElement("PR_IS_QPM_AUTO_CALC_ENABLED")
                .WriteString(strPR_IS_QPM_AUTO_CALC_ENABLED)
                .WriteEndElement()
                .WriteEndDocument()
                .Close() ' Don't forget to close the file                
                ' Write_dbidXML appends to this text, so both messages read as one when both
                ' writes succeed.
                sbMainStatus.Text = ("Backup file: " & strFileDateStub & "_backup_dbid.xml saved!")
            End With
            xWriter = Nothing
        Catch ex As Exception
            sbMainStatus.Text = ex.Message & " Acceptable if using repository from QC 10 or earlier"
        End Try
        xSettings = Nothing
    End Sub
    ''' <summary>
    ''' Rewrites the file at the given path from the text boxes, in the same element order as the
    ''' backup, so whatever is on screen is what gets saved, including overrides made by GetNodes.
    ''' Callers run WriteBackup_dbidXML first because it saves from the fields, which still hold the
    ''' values read from disk.
    ''' </summary>
    Public Sub Write_dbidXML(ByVal strCurrentNode As String)
        Dim xSettings As New Xml.XmlWriterSettings()
        Try
            xSettings.Indent = True ' Use indention
            Dim strFileDateStub As String
            strFileDateStub = DateTime.Now.Year & "_" & DateTime.Now.Month & "_" & DateTime.Now.Day & "_" & DateTime.Now.Hour & "_" & DateTime.Now.Minute & "_" & DateTime.Now.Second & "_" & DateTime.Now.Millisecond

            ' Create replaces the existing dbid.xml at this path.
            Dim xWriter As Xml.XmlWriter = Xml.XmlWriter.Create(strCurrentNode, xSettings)
            With xWriter
                .WriteStartDocument()
                .WriteComment("Created by ModifyDBID Utility on " & strFileDateStub)
                .WriteStartElement("ProjectDescription")
                .WriteStartElement("PROJECT_NAME")
                .WriteString(txtPROJECT_NAME.Text)
                .WriteEndElement()
                .WriteStartElement("DB_TYPE")
                .WriteString(txtDB_TYPE.Text)
                .WriteEndElement()
                .WriteStartElement("DESCRIPTION")
                .WriteString(txtDESCRIPTION.Text)
                .WriteEndElement()
                .WriteStartElement("DB_CONNSTR_FORMAT")
                .WriteString(txtDB_CONNSTR_FORMAT.Text)
                .WriteEndElement()
                .WriteStartElement("DB_NATIVE_AUTHENTICATION")
                .WriteString(txtDB_NATIVE_AUTHENTICATION.Text)
                .WriteEndElement()
                .WriteStartElement("DB_NAME")
                .WriteString(txtDB_NAME.Text)
                .WriteEndElement()
                .WriteStartElement("DBSERVER_NAME")
                .WriteString(txtDBSERVER_NAME.Text)
                .WriteEndElement()
                .WriteStartElement("DB_USER_PASS")
                .WriteString(txtDB_USER_PASS.Text)
                .WriteEndElement()
                .WriteStartElement("PR_HAS_VCSDB")
                .WriteString(txtPR_HAS_VCSDB.Text)
                .WriteEndElement()
                .WriteStartElement("PHYSICAL_DIRECTORY")
                .WriteString(txtPHYSICAL_DIRECTORY.Text)
                .WriteEndElement()
                .WriteStartElement("USERS_QUOTA")
                .WriteString(txtUSERS_QUOTA.Text)
                .WriteEndElement()
                .WriteStartElement("PR_IS_ACTIVE")
                .WriteString(txtPR_IS_ACTIVE.Text)
                .WriteEndElement()
                .WriteStartElement("SAQ_IS_ACTIVE")
                .WriteString(txtSAQ_IS_ACTIVE.Text)
                .WriteEndElement()
                .WriteStartElement("VM_REPOSITORY")
                .WriteString(txtVM_REPOSITORY.Text)
                .WriteEndElement()
                .WriteStartElement("PR_LANGUAGE")
                .WriteString(txtPR_LANGUAGE.Text)
                .WriteEndElement()
                .WriteStartElement("PROJECT_TYPE")
                .WriteString(txtPROJECT_TYPE.Text)
                .WriteEndElement()
                .WriteStartElement("IS_TEMPLATE")
                .WriteString(txtIS_TEMPLATE.Text)
                .WriteEndElement()
                .WriteStartElement("PROJECT_UID")
                .WriteString(txtPROJECT_UID.Text)
                .WriteEndElement()
                .WriteStartElement("PR_IS_UNICODE")
                .WriteString(txtPR_IS_UNICODE.Text)
                .WriteEndElement()
                .WriteStartElement("PR_SMART_REPOSITORY_ENABLED")
                .WriteString(txtPR_SMART_REPOSITORY_ENABLED.Text)
                .WriteEndElement()
                .WriteStartElement("PR_IS_QPM_AUTO_CALC_ENABLED")
                .WriteString(txtPR_IS_QPM_AUTO_CALC_ENABLED.Text)
                .WriteEndElement()
                .WriteEndDocument()
                .Close() ' Don't forget to close the file                
                sbMainStatus.Text = (sbMainStatus.Text & " and dbid.xml saved!")
            End With
            xWriter = Nothing
        Catch ex As Exception
            sbMainStatus.Text = ex.Message
        End Try
        xSettings = Nothing

    End Sub

    ''' <summary>
    ''' A leading "/" marks the physical directory as Unix, and anything else, a missing one too, as
    ''' Windows. Evaluate_PHYSICAL_DIRECTORY relies on this label.
    ''' </summary>
    Private Sub PopulateGUI()
        Try
            txtPROJECT_NAME.Text = strPROJECT_NAME
            txtDB_TYPE.Text = strDB_TYPE
            txtDESCRIPTION.Text = strDESCRIPTION
            txtDB_CONNSTR_FORMAT.Text = strDB_CONNSTR_FORMAT
            txtDB_NATIVE_AUTHENTICATION.Text = strDB_NATIVE_AUTHENTICATION
            txtDB_NAME.Text = strDB_NAME
            txtDBSERVER_NAME.Text = strDBSERVER_NAME
            txtDB_USER_PASS.Text = strDB_USER_PASS
            txtPR_HAS_VCSDB.Text = strPR_HAS_VCSDB
            ' InStr counts from 1 and returns 0 for Nothing or no match, so 1 means the path
            ' starts with a slash. For example, /opt/repo/qc/Proj gives Unix FS and
            ' C:\repo\qc\Proj gives Windows FS.
            If InStr(strPHYSICAL_DIRECTORY, "/") = 1 Then
                lblOSType.Text = "Unix FS"
            Else
                lblOSType.Text = "Windows FS"
            End If
            txtPHYSICAL_DIRECTORY.Text = strPHYSICAL_DIRECTORY
            txtUSERS_QUOTA.Text = strUSERS_QUOTA
            txtPR_IS_ACTIVE.Text = strPR_IS_ACTIVE
            txtSAQ_IS_ACTIVE.Text = strSAQ_IS_ACTIVE
            txtVM_REPOSITORY.Text = strVM_REPOSITORY
            txtPR_LANGUAGE.Text = strPR_LANGUAGE
            txtPROJECT_TYPE.Text = strPROJECT_TYPE
            txtIS_TEMPLATE.Text = strIS_TEMPLATE
            txtPROJECT_UID.Text = strPROJECT_UID
            txtPR_IS_UNICODE.Text = strPR_IS_UNICODE
            txtPR_SMART_REPOSITORY_ENABLED.Text = strPR_SMART_REPOSITORY_ENABLED
            txtPR_IS_QPM_AUTO_CALC_ENABLED.Text = strPR_IS_QPM_AUTO_CALC_ENABLED
        Catch ex As Exception
            sbMainStatus.Text = ex.Message & " Acceptable if using repository from QC 10 or earlier"
        End Try

    End Sub

    ''' <summary>
    ''' Empties only the boxes, the group caption and the OS label, while the form-level fields keep
    ''' the last file's values. With the label empty, Evaluate_PHYSICAL_DIRECTORY falls back to the
    ''' radio buttons.
    ''' </summary>
    Private Sub ClearFields()
        lblOSType.Text = ""
        grpDbid.Text = ""
        txtPROJECT_NAME.Text = ""
        txtDB_TYPE.Text = ""
        txtDESCRIPTION.Text = ""
        txtDB_CONNSTR_FORMAT.Text = ""
        txtDB_NATIVE_AUTHENTICATION.Text = ""
        txtDB_NAME.Text = ""
        txtDBSERVER_NAME.Text = ""
        txtDB_USER_PASS.Text = ""
        txtPR_HAS_VCSDB.Text = ""
        txtPHYSICAL_DIRECTORY.Text = ""
        txtUSERS_QUOTA.Text = ""
        txtPR_IS_ACTIVE.Text = ""
        txtSAQ_IS_ACTIVE.Text = ""
        txtVM_REPOSITORY.Text = ""
        txtPR_LANGUAGE.Text = ""
        txtPROJECT_TYPE.Text = ""
        txtIS_TEMPLATE.Text = ""
        txtPROJECT_UID.Text = ""
        txtPR_IS_UNICODE.Text = ""
        txtPR_SMART_REPOSITORY_ENABLED.Text = ""
        txtPR_IS_QPM_AUTO_CALC_ENABLED.Text = ""
    End Sub
    ''' <summary>
    ''' The backup is taken first from the fields, which hold the file as it was when selected or
    ''' last reset, and then the boxes are written over dbid.xml. A failed backup shows its message
    ''' but does not stop the write, because WriteBackup_dbidXML catches its own errors.
    ''' </summary>
    Private Sub btnApplySingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplySingle.Click
        Try
            WriteBackup_dbidXML(tvwDirectory.SelectedNode.Tag)
            Write_dbidXML(tvwDirectory.SelectedNode.Tag)
        Catch ex As Exception
            sbMainStatus.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the file from disk and refills the boxes, dropping any unsaved edits.
    ''' </summary>
    Private Sub btnResetSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetSingle.Click
        Try
            Read_dbidXML(tvwDirectory.SelectedNode.Tag)
            PopulateGUI()
        Catch ex As Exception
            sbMainStatus.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Each selected field also prepends a line break to the whole message, so the text is only for
    ''' confirmation. Processing starts at the tree root, so with an empty tree nothing is changed.
    ''' </summary>
    Private Sub btnApplyAllGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyAllGlobal.Click
        Dim txtMSG As String
        txtMSG = ("This action will affect every 'dbid.xml' in the 'Respository Path' specified." & vbCrLf & vbCrLf)
        txtMSG = txtMSG & "The following elements will be changed for all projects..." & vbCrLf & vbCrLf
        If Len(txtDB_TYPEGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "DB_TYPE" & vbCrLf
        End If
        If Len(txtDB_CONNSTR_FORMATGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "DB_CONNSTR_FORMAT" & vbCrLf
        End If
        If Len(txtDB_NATIVE_AUTHENTICATIONGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "DB_NATIVE_AUTHENTICATION" & vbCrLf
        End If
        If Len(txtDBSERVER_NAMEGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "DBSERVER_NAME" & vbCrLf
        End If
        If Len(txtDB_USER_PASSGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "DB_USER_PASS" & vbCrLf
        End If
        If Len(txtPHYSICAL_DIRECTORYGlobal.Text) > 0 Then
            txtMSG = vbCrLf & txtMSG & "PHYSICAL_DIRECTORY" & vbCrLf
        End If
        txtMSG = txtMSG & vbCrLf & "Do you wish to proceed?"
        If MsgBox(txtMSG, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Attention!") = MsgBoxResult.Yes Then
            ' Nodes(0) is the root added in txtPath_TextChanged. GetNodes walks only its children,
            ' so the root itself, which has no Tag, is never read.
            If tvwDirectory.Nodes.Count > 0 Then GetNodes(tvwDirectory.Nodes(0))
        End If

    End Sub

    ''' <summary>
    ''' Walks the tree depth first, recursing into every child, and handles each dbid.xml leaf like
    ''' a manual edit: it reads the file into the fields, copies them to the boxes, overwrites the
    ''' boxes named by non-empty global inputs, then backs up from the fields and writes from the
    ''' boxes. The form is left showing the last file processed. blnChanged belongs to each call and
    ''' is never reset, but any non-empty global box sets it for every file, so it ends up true for
    ''' all files or for none.
    ''' </summary>
    Private Sub GetNodes(ByVal currentNode As TreeNode)
        Dim myNode As TreeNode
        Dim blnChanged As Boolean = False
        For Each myNode In currentNode.Nodes
            If myNode.Text = "dbid.xml" Then
                Read_dbidXML(myNode.Tag)
                PopulateGUI()
                ' Repaints so each file's values show while the loop runs on the UI thread.
                Me.Refresh()
                If Len(txtDB_TYPEGlobal.Text) > 0 Then
                    txtDB_TYPE.Text = txtDB_TYPEGlobal.Text
                    blnChanged = True
                End If
                If Len(txtDB_CONNSTR_FORMATGlobal.Text) > 0 Then
                    txtDB_CONNSTR_FORMAT.Text = txtDB_CONNSTR_FORMATGlobal.Text
                    blnChanged = True
                End If
                If Len(txtDB_NATIVE_AUTHENTICATIONGlobal.Text) > 0 Then
                    txtDB_NATIVE_AUTHENTICATION.Text = txtDB_NATIVE_AUTHENTICATIONGlobal.Text
                    blnChanged = True
                End If
                If Len(txtDBSERVER_NAMEGlobal.Text) > 0 Then
                    txtDBSERVER_NAME.Text = txtDBSERVER_NAMEGlobal.Text
                    blnChanged = True
                End If
                If Len(txtDB_USER_PASSGlobal.Text) > 0 Then
                    txtDB_USER_PASS.Text = txtDB_USER_PASSGlobal.Text
                    blnChanged = True
                End If
                If Len(txtPHYSICAL_DIRECTORYGlobal.Text) > 0 Then
                    ' Evaluate_PHYSICAL_DIRECTORY returns the text before the last \qc or /qc, and
                    ' every occurrence of that prefix is replaced by the global value. For
                    ' example, D:\repo\qc\Default\Proj_A labelled Windows FS has \qc at index 7,
                    ' which gives the prefix D:\repo, and a global value of E:\data turns the path
                    ' into E:\data\qc\Default\Proj_A. An empty prefix makes Replace return the
                    ' text unchanged.
                    txtPHYSICAL_DIRECTORY.Text = Replace(txtPHYSICAL_DIRECTORY.Text, Evaluate_PHYSICAL_DIRECTORY(txtPHYSICAL_DIRECTORY.Text), txtPHYSICAL_DIRECTORYGlobal.Text)
                    ' The slash conversion runs after the prefix swap and covers the whole path,
                    ' new prefix included, so a global value typed in either style ends up in the
                    ' chosen one.
                    If radUxToWin.Checked = True Then
                        txtPHYSICAL_DIRECTORY.Text = Replace(txtPHYSICAL_DIRECTORY.Text, "/", "\")
                    ElseIf radWinToUx.Checked = True Then
                        txtPHYSICAL_DIRECTORY.Text = Replace(txtPHYSICAL_DIRECTORY.Text, "\", "/")
                    End If

                    blnChanged = True
                End If
                If blnChanged = True Then
                    WriteBackup_dbidXML(myNode.Tag)
                    Write_dbidXML(myNode.Tag)
                End If
            End If
            ' Recursion also runs for file leaves, which have no children, so those calls return
            ' at once.
            GetNodes(myNode)
        Next
    End Sub

    Private Function Evaluate_PHYSICAL_DIRECTORY(ByVal strPhysical As String) As String
        Try
            ' The file's own label picks the marker, so a file labelled "Windows FS" searches for
            ' "\qc" and one labelled "Unix FS" for "/qc", whichever style is chosen for the result.
            ' The radio buttons decide only for an unlabelled path.
            If lblOSType.Text = "Windows FS" Or (lblOSType.Text <> "Unix FS" And radUxToWin.Checked) Then
                ' LastIndexOf is 0-based, so it equals the length of the text before the marker
                ' and Left keeps exactly that prefix. When the marker is missing it returns -1,
                ' Left throws on the negative length and the catch returns an empty prefix.
                Return Microsoft.VisualBasic.Strings.Left(strPhysical, strPhysical.LastIndexOf("\qc"))
            ElseIf lblOSType.Text = "Unix FS" Or radWinToUx.Checked = True Then
                Return Microsoft.VisualBasic.Strings.Left(strPhysical, strPhysical.LastIndexOf("/qc"))
            Else
                ' Reached only when the label is neither Windows FS nor Unix FS and neither radio
                ' button is checked.
                Return ""
            End If
        Catch ex As Exception
            sbMainStatus.Text = ("Repository format error. Make sure your repository path contains a '\qc' for windows, '/qc' for unix")
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Clearing each box raises its TextChanged handler, so the Will Change labels empty and Apply
    ''' All is disabled once the last box is cleared.
    ''' </summary>
    Private Sub btnResetGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetGlobal.Click
        txtDB_CONNSTR_FORMATGlobal.Text = ""
        txtDB_NATIVE_AUTHENTICATIONGlobal.Text = ""
        txtDB_TYPEGlobal.Text = ""
        txtDB_USER_PASSGlobal.Text = ""
        txtDBSERVER_NAMEGlobal.Text = ""
        txtPHYSICAL_DIRECTORYGlobal.Text = ""
    End Sub

    ''' <summary>
    ''' Each global text handler first refreshes Apply All and the radio choice, then shows Will
    ''' Change beside the field while its box has text; the next five text handlers follow the same
    ''' pattern.
    ''' </summary>
    Private Sub txtDB_TYPEGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDB_TYPEGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtDB_TYPEGlobal.Text) > 0 Then
            lblDB_TYPEGlobalChange.Text = "Will Change"
        Else
            lblDB_TYPEGlobalChange.Text = ""
        End If
    End Sub

    Private Sub txtDB_CONNSTR_FORMATGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDB_CONNSTR_FORMATGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtDB_CONNSTR_FORMATGlobal.Text) > 0 Then
            lblDB_CONNSTR_FORMATGlobalChange.Text = "Will Change"
        Else
            lblDB_CONNSTR_FORMATGlobalChange.Text = ""
        End If
    End Sub

    Private Sub txtDB_NATIVE_AUTHENTICATIONGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDB_NATIVE_AUTHENTICATIONGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtDB_NATIVE_AUTHENTICATIONGlobal.Text) > 0 Then
            lblDB_NATIVE_AUTHENTICATIONGlobalChange.Text = "Will Change"
        Else
            lblDB_NATIVE_AUTHENTICATIONGlobalChange.Text = ""
        End If
    End Sub

    Private Sub txtDBSERVER_NAMEGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDBSERVER_NAMEGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtDBSERVER_NAMEGlobal.Text) > 0 Then
            lblDBSERVER_NAMEGlobalChange.Text = "Will Change"
        Else
            lblDBSERVER_NAMEGlobalChange.Text = ""
        End If
    End Sub

    Private Sub txtDB_USER_PASSGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDB_USER_PASSGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtDB_USER_PASSGlobal.Text) > 0 Then
            lblDB_USER_PASSGlobalChange.Text = "Will Change"
        Else
            lblDB_USER_PASSGlobalChange.Text = ""
        End If
    End Sub

    Private Sub txtPHYSICAL_DIRECTORYGlobal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPHYSICAL_DIRECTORYGlobal.TextChanged
        HandleGlobalControls()
        If Len(txtPHYSICAL_DIRECTORYGlobal.Text) > 0 Then
            lblPHYSICAL_DIRECTORYGlobalChange.Text = "Will Change"
        Else
            lblPHYSICAL_DIRECTORYGlobalChange.Text = ""
        End If
    End Sub

    Private Sub chk_DB_TYPE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
        If Len(txtDB_TYPEGlobal.Text) > 0 Then
            lblDB_TYPEGlobalChange.Text = "Will Change"
        Else
            lblDB_TYPEGlobalChange.Text = ""
        End If
    End Sub

    Private Sub chk_DB_CONNSTR_FORMAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
        If Len(txtDB_TYPEGlobal.Text) > 0 Then
            lblDB_TYPEGlobalChange.Text = "Will Change"
        Else
            lblDB_TYPEGlobalChange.Text = ""
        End If
    End Sub

    Private Sub chk_DB_NATIVE_AUTHENTICATION_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
    End Sub

    Private Sub chk_DBSERVER_NAME_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
    End Sub

    Private Sub chk_DB_USER_PASS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
    End Sub

    Private Sub chk_PHYSICAL_DIRECTORY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HandleGlobalControls()
    End Sub

    ''' <summary>
    ''' Apply All is enabled only while at least one global box has text. Every call also chooses
    ''' Windows for the conversion, unless Unix is already chosen.
    ''' </summary>
    Private Sub HandleGlobalControls()
        Dim blnChanged As Boolean = True
        ' Makes sure a conversion direction is set before any global apply, so
        ' Evaluate_PHYSICAL_DIRECTORY and the slash conversion in GetNodes have a choice when a
        ' file's label is empty.
        If Not radWinToUx.Checked Then radUxToWin.Checked = True

        ' Len of an empty box is 0, so Apply All stays enabled while any of the six global boxes
        ' has text, whitespace included.
        If Len(txtDB_CONNSTR_FORMATGlobal.Text) = 0 And Len(txtDB_NATIVE_AUTHENTICATIONGlobal.Text) = 0 And Len(txtDB_TYPEGlobal.Text) = 0 And Len(txtDB_USER_PASSGlobal.Text) = 0 And Len(txtDBSERVER_NAMEGlobal.Text) = 0 And Len(txtPHYSICAL_DIRECTORYGlobal.Text) = 0 Then
            blnChanged = False
        Else
            blnChanged = True
        End If


        If blnChanged Then
            btnApplyAllGlobal.Enabled = True
        Else
            btnApplyAllGlobal.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next keep the radio pair exclusive: checking one clears the other.
    ''' </summary>
    Private Sub radWinToUx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radWinToUx.CheckedChanged
        If radWinToUx.Checked = True Then
            radUxToWin.Checked = False
        End If
    End Sub

    Private Sub radUxToWin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radUxToWin.CheckedChanged
        If radUxToWin.Checked = True Then
            radWinToUx.Checked = False
        End If
    End Sub

    Private Sub lblRepoPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRepoPath.Click

    End Sub
End Class
