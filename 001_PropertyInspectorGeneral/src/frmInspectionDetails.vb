' Turns each node of frmMain's details tree into a tab page that edits one inspection section.
' Load calls LoadTabPages for bare pages holding a title and an include box. The first time a page
' is selected, UiTab1_SelectedTabChanged reads its Template row and any saved InspDetail row.
' Ticking the include box runs chkbox_CheckChanged, which builds the section controls through
' LoadInspectionScreenFields and links the notes and numbers lists with a ListBoxSyncScroll. The
' note handlers keep the numbers list as long as the notes list, numbered from 1.
' tblPicturesDataTable holds the picture rows of all sections: btnPictures_Click fills it once
' from the database, and SavePictureInfo rewrites one section's rows after the pictures dialog.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Public Class frmInspectionDetails
    ''' <summary>
    ''' Incremented once for each page LoadTabPages adds, so after Load it has grown by the number
    ''' of tree nodes.
    ''' </summary>
    Public iCount As Integer
    ''' <summary>
    ''' Text of the last selected page with a non-empty name; btnPictures_Click and SavePictureInfo
    ''' use it as the Section value of picture rows.
    ''' </summary>
    Public txtSectionName As String = String.Empty
    ''' <summary>
    ''' Picture rows of every section, in the columns Section, PicID, PicPath and PicCaption.
    ''' Columns.Add with a name alone makes string columns, and whichever of btnPictures_Click or
    ''' SavePictureInfo runs first creates them.
    ''' </summary>
    Public tblPicturesDataTable As DataTable = New DataTable
    ''' <summary>
    ''' One flag per tab index, 0 to 160, so a page's template and saved details are read only on
    ''' its first selection.
    ''' </summary>
    Private bTabOpened(160) As Boolean
    ''' <summary>
    ''' Set to True whenever any page's template comments text changes, including when loading code
    ''' writes text into it.
    ''' </summary>
    Private bModified As Boolean = False
    Private bCompletedAlready As Boolean = False
    ''' <summary>
    ''' Holds the scroll link from the latest tick of an include box; each tick replaces it with a
    ''' new pair for the selected page.
    ''' </summary>
    Private lbss As ListBoxSyncScroll

    ''' <summary>
    ''' Row under the last left press in the notes list, or -1 when the press hit no row;
    ''' lstboxNotes_MouseMove swaps rows from here and moves it along.
    ''' </summary>
    Private startIndex As Long
    ''' <summary>
    ''' Once True, btnPictures_Click skips the database and reuses the rows already in
    ''' tblPicturesDataTable, including edits made since then.
    ''' </summary>
    Friend bPicturesLoaded As Boolean = False

    Private Sub frmInspectionDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        'Load the conditions
        If frmMain.PIGData1DataSet.Conditions.Rows.Count = 0 Then
            ' Conditions are read only while the shared table is empty, so a reopened form reuses
            ' the rows frmMain already holds; every page's condition list is filled from them.
            frmMain.ConditionsTableAdapter.Fill(frmMain.PIGData1DataSet.Conditions)
        End If
        LoadTabPages()
        frmMain.btnSave.Enabled = True
        frmMain.btnSave2.Enabled = True

        ' Brings the first section to the front once all pages exist.
        UiTab1.SelectedIndex = 0

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Pages follow the parent-before-child order of GetAllNodes. Text, Key and Tag all hold the
    ''' node text. The rest of each page is built only when its include box is ticked.
    ''' </summary>
    Private Sub LoadTabPages()
        Dim node As TreeNode
        For Each node In GetAllNodes(frmMain.tvwDetails)
            Dim UiTabPage1 As New Janus.Windows.UI.Tab.UITabPage
            Dim label1 As New System.Windows.Forms.Label
            Dim chkBox1 As New System.Windows.Forms.CheckBox

            UiTabPage1.Controls.Add(label1)
            UiTabPage1.Controls.Add(chkBox1)

            ' The page is added before its Index is read below, so the flag cleared for it matches
            ' the position the tab control gave it.
            UiTab1.TabPages.Add(UiTabPage1)

            UiTabPage1.Text = node.Text
            UiTabPage1.Key = node.Text
            UiTabPage1.Tag = node.Text

            ' label location on screen
            label1.Location = New Point(10, 10)
            ' Names formed from the page text are how later code finds these controls, for example
            ' Controls("chk" & page text) for the include box.
            label1.Name = "lbl" + UiTabPage1.Text
            label1.Font = New Font("Arial", 12, FontStyle.Bold)
            label1.BackColor = Color.Transparent
            label1.Text = node.Text
            label1.AutoSize = True

            ' chkbox
            chkBox1.Location = New Point(14, 27)
            chkBox1.Name = "chk" + UiTabPage1.Text
            chkBox1.Text = "Include in report?"
            chkBox1.BackColor = Color.Transparent
            chkBox1.AutoSize = True
            ' All include boxes share one handler, which works on the selected page rather than on
            ' the box that raised the event.
            AddHandler chkBox1.CheckedChanged, AddressOf chkbox_CheckChanged

            Try
                ' The flag array holds indexes 0 to 160, so a 162nd page throws here; the message
                ' box reports it and the page gets no flag.
                bTabOpened(UiTabPage1.Index) = False
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            iCount = iCount + 1
        Next

    End Sub

    ''' <summary>
    ''' On the first call for a page it builds the section controls below the label and check box
    ''' that LoadTabPages made (the layout of frmTempTest2), fills the condition list and wires the
    ''' handlers. Every call then puts sComments in the template comments and the non-empty items
    ''' in the pre-defined list. The notes and the condition are left as they are; saved notes are
    ''' added by the caller.
    ''' </summary>
    Private Sub LoadInspectionScreenFields(ByVal tbpPage As Janus.Windows.UI.Tab.UITabPage, ByVal sComments As String, ByVal ParamArray sItems() As String)
        ' Controls(name) gives Nothing when the page has no control of that name. On a fresh page
        ' both variables start as Nothing, and lstboxPreDefined doubles as the mark that the
        ' controls exist.
        Dim txtTempComments As TextBox = tbpPage.Controls("txtTempComments")
        Dim lstboxPreDefined As ListBox = tbpPage.Controls("lstboxPreDefined")

        ' The method runs again each time the box is checked, so the controls are built only once.
        If lstboxPreDefined Is Nothing Then
            ' Width 0 makes these labels size themselves, so only their top-left corners are
            ' given.
            AddPageControl(tbpPage, New Label, "lblCondition", "Condition", 58, 51, 0, 0)
            AddPageControl(tbpPage, New Label, "lblTemplate", "Template", 60, 79, 0, 0)
            AddPageControl(tbpPage, New Label, "lblComments", "Comments", 49, 95, 0, 0)
            AddPageControl(tbpPage, New Label, "lblNotes", "Report Notes", 36, 168, 0, 0)
            AddPageControl(tbpPage, New Label, "lblPreDefined", "Pre-Defined", 590, 79, 0, 0)
            AddPageControl(tbpPage, New Label, "lblItems", "Items", 625, 95, 0, 0)
            AddPageControl(tbpPage, New Label, "lblClick", "Click and Drag any Pre-Defined Items to the Comments or Notes.", 668, 54, 0, 0)

            ' The conditions were loaded in Load; the list shows their descriptions.
            Dim cboCondition As Janus.Windows.EditControls.UIComboBox = AddPageControl(tbpPage, New Janus.Windows.EditControls.UIComboBox, "cboCondition", String.Empty, 126, 48, 188, 22)
            ' DropDownList limits the choice to the descriptions loaded below, in the table's row
            ' order.
            cboCondition.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
            For Each drCondition As DataRow In frmMain.PIGData1DataSet.Conditions.Rows
                cboCondition.Items.Add(drCondition.Item("CondDescription").ToString)
            Next

            ' The box spans x 126 to 584, the same right edge as the notes list (174 + 410) and
            ' the Pictures button (500 + 84).
            txtTempComments = AddPageControl(tbpPage, New TextBox, "txtTempComments", String.Empty, 126, 76, 458, 84)
            txtTempComments.Multiline = True
            txtTempComments.AllowDrop = True
            ' Both drop handlers add the pre-defined list's current selection, not the dragged
            ' data.
            AddHandler txtTempComments.TextChanged, AddressOf txtTempComments_TextChanged
            AddHandler txtTempComments.DragDrop, AddressOf txtTempComments_DragDrop
            AddHandler txtTempComments.DragEnter, AddressOf txtTempComments_DragEnter

            ' The numbers list runs from x 126 to 168, six pixels left of the notes list at 174.
            ' Both lists start at y 166 with height 324, so the number beside a note lines up with
            ' it.
            Dim lstboxNotesNumbers As ListBox = AddPageControl(tbpPage, New ListBox, "lstboxNotesNumbers", String.Empty, 126, 166, 42, 324)
            AddHandler lstboxNotesNumbers.SelectedIndexChanged, AddressOf lstboxNotesNumbers_SelectedIndexChanged

            Dim lstboxNotes As ListBox = AddPageControl(tbpPage, New ListBox, "lstboxNotes", String.Empty, 174, 166, 410, 324)
            lstboxNotes.AllowDrop = True
            lstboxNotes.HorizontalScrollbar = True
            ' Double-click edits the selected note like the Edit button; a left press followed by
            ' movement reorders notes by swapping them.
            AddHandler lstboxNotes.DoubleClick, AddressOf lstboxNotes_DoubleClick
            AddHandler lstboxNotes.SelectedIndexChanged, AddressOf lstboxNotes_SelectedIndexChanged
            AddHandler lstboxNotes.DragDrop, AddressOf lstboxNotes_DragDrop
            AddHandler lstboxNotes.DragEnter, AddressOf lstboxNotes_DragEnter
            AddHandler lstboxNotes.MouseDown, AddressOf lstboxNotes_MouseDown
            AddHandler lstboxNotes.MouseMove, AddressOf lstboxNotes_MouseMove

            lstboxPreDefined = AddPageControl(tbpPage, New ListBox, "lstboxPreDefined", String.Empty, 671, 73, 419, 452)
            lstboxPreDefined.HorizontalScrollbar = True
            ' Only MouseDown is wired here; it starts the drags that end on the comments box or
            ' the notes list.
            AddHandler lstboxPreDefined.MouseDown, AddressOf lstboxPreDefined_MouseDown

            ' The three note buttons sit in one row at y 498, each 80 wide with 6-pixel gaps (234
            ' + 80 + 6 = 320, 320 + 80 + 6 = 406).
            AddHandler AddPageControl(tbpPage, New Button, "btnAdd", "&Add", 234, 498, 80, 27).Click, AddressOf btnAdd_Click
            AddHandler AddPageControl(tbpPage, New Button, "btnEdit", "&Edit", 320, 498, 80, 27).Click, AddressOf btnEdit_Click
            AddHandler AddPageControl(tbpPage, New Button, "btnDelete", "&Delete", 406, 498, 80, 27).Click, AddressOf btnDelete_Click
            AddHandler AddPageControl(tbpPage, New Button, "btnPictures", "&Pictures", 500, 46, 84, 24).Click, AddressOf btnPictures_Click

            ' Shown by btnPictures_Click once pictures are held; it uses the general form's check mark.
            Dim picPicsLoaded As PictureBox = AddPageControl(tbpPage, New PictureBox, "picPicsLoaded", String.Empty, 477, 50, 20, 20)
            picPicsLoaded.BackColor = Color.Transparent
            picPicsLoaded.Image = frmInspectionGeneral.picCheckMark.Image
            picPicsLoaded.Visible = False
        End If

        ' This runs on every call, including the repeat on each tick, so a later tick puts the
        ' template text and items back. A change of text also raises the TextChanged handler that
        ' sets bModified.
        txtTempComments.Text = sComments
        lstboxPreDefined.Items.Clear()
        ' Blank template slots drop out: items "A", "" and "C" give a two-row list.
        For Each sItem As String In sItems
            If sItem <> String.Empty Then lstboxPreDefined.Items.Add(sItem)
        Next
    End Sub

    ''' <summary>
    ''' Names, places and adds one control of a section page. A width of 0 makes a label that sizes
    ''' itself to its text.
    ''' </summary>
    Private Function AddPageControl(ByVal tbpPage As Control, ByVal ctrl As Control, ByVal sName As String, ByVal sText As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As Control
        ctrl.Name = sName
        ' An empty sText leaves the control's default text in place.
        If sText <> String.Empty Then ctrl.Text = sText
        ctrl.Location = New Point(x, y)
        If w = 0 Then
            ' AutoSize with a transparent background lets the label fit its text over the page's
            ' own background.
            ctrl.AutoSize = True
            ctrl.BackColor = Color.Transparent
        Else
            ' h is read only here, so callers pass 0 for it with auto-sized labels.
            ctrl.Size = New Size(w, h)
        End If
        tbpPage.Controls.Add(ctrl)
        ' The same control comes back so callers can set more properties or wire a handler in one
        ' expression.
        Return ctrl
    End Function


    ''' <summary>
    ''' Returns every node, each parent before its children: roots A (with child A1) and B give A,
    ''' A1, B.
    ''' </summary>
    Private Function GetAllNodes(ByVal tree As TreeView) As List(Of TreeNode)
        Dim nodeList As New List(Of TreeNode)
        Me.GetNodes(tree, nodeList)
        Return nodeList
    End Function

    ''' <summary>
    ''' Walks the root level and hands each node that has children to the TreeNode overload, so any
    ''' depth of nesting is covered.
    ''' </summary>
    Private Sub GetNodes(ByVal theTree As TreeView, ByVal nodeList As List(Of TreeNode))
        For Each aNode As TreeNode In theTree.Nodes
            nodeList.Add(aNode)
            If aNode.Nodes.Count > 0 Then
                Me.GetNodes(aNode, nodeList)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Adds each child and recurses into it before moving to the next sibling, which keeps a
    ''' subtree together in the list.
    ''' </summary>
    Private Sub GetNodes(ByVal startingNode As TreeNode, ByVal nodeList As List(Of TreeNode))
        For Each aNode As TreeNode In startingNode.Nodes
            nodeList.Add(aNode)
            If aNode.Nodes.Count > 0 Then
                Me.GetNodes(aNode, nodeList)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unchecking does nothing. Each check reloads the template into the selected page and builds a
    ''' fresh scroll link for it.
    ''' </summary>
    Private Sub chkbox_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        'Selected tab
        Dim ctrl As Object
        ' The include box from LoadTabPages is the only CheckBox the pages are given; the controls
        ' built later are other types.
        For Each ctrl In UiTab1.SelectedTab.Controls
            If TypeOf (ctrl) Is CheckBox Then
                ' ctrl is declared as Object, so Checked is resolved at run time.
                If ctrl.Checked = True Then

                    ' Load template information
                    Dim strSQL1 As String = "SELECT * FROM Template WHERE TabName=?"

                    Dim TemplateData As OleDbDataAdapter = New OleDbDataAdapter(strSQL1, _
                                                    My.Settings.PIGData1ConnectionString)
                    TemplateData.SelectCommand.Parameters.AddWithValue("@TabName", UiTab1.SelectedTab.Text)

                    ' Fill Template table
                    Dim TemplateDataTable As DataTable = New DataTable
                    TemplateData.Fill(TemplateDataTable)

                    ' Once we have the data, then fill the controls
                    If TemplateDataTable.Rows.Count = 1 Then
                        LoadInspectionScreenFields(UiTab1.SelectedTab, _
                                TemplateDataTable.Rows(0).Item("Comments").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem1").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem2").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem3").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem4").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem5").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem6").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem7").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem8").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem9").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem10").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem11").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem12").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem13").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem14").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem15").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem16").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem17").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem18").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem19").ToString, _
                                TemplateDataTable.Rows(0).Item("LstBoxItem20").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem21").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem22").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem23").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem24").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem25").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem26").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem27").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem28").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem29").ToString, _
                                 TemplateDataTable.Rows(0).Item("LstBoxItem30").ToString _
                                                            )
                    Else
                        LoadInspectionScreenFields(UiTab1.SelectedTab, String.Empty, String.Empty, String.Empty, _
                                                   String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, _
                                                   String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, _
                                                   String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, _
                                                   String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, _
                                                   String.Empty, String.Empty)
                    End If

                    ' The needed values were already copied out as strings, so the adapter and
                    ' table can be released.
                    TemplateData.Dispose()
                    TemplateDataTable.Dispose()

                    ' This must come after LoadInspectionScreenFields so that both lists exist.
                    ' The notes list goes first and the numbers list second, and a vertical scroll
                    ' of either moves the other.
                    lbss = New ListBoxSyncScroll(CType(UiTab1.SelectedTab.Controls("lstboxNotes"),  _
                                              System.Windows.Forms.ListBox), _
                                              CType(UiTab1.SelectedTab.Controls("lstboxNotesNumbers"),  _
                                              System.Windows.Forms.ListBox))

                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Later selections of a page only update txtSectionName; the database reads below run once per
    ''' page.
    ''' </summary>
    Private Sub UiTab1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTab1.SelectedTabChanged


        If UiTab1.SelectedTab.Text <> String.Empty Then
            txtSectionName = UiTab1.SelectedTab.Text
            If bTabOpened(UiTab1.SelectedIndex) = False Then

                ' The flag is set before the reads, so a page whose reads fail part way still
                ' counts as opened.
                bTabOpened(UiTab1.SelectedIndex) = True

                ' Load template information
                Dim strSQL1 As String = "SELECT * FROM Template WHERE TabName=?"

                Dim TemplateData As OleDbDataAdapter = New OleDbDataAdapter(strSQL1, _
                                                My.Settings.PIGData1ConnectionString)
                TemplateData.SelectCommand.Parameters.AddWithValue("@TabName", UiTab1.SelectedTab.Text)

                ' Fill Template table
                Dim TemplateDataTable As DataTable = New DataTable
                TemplateData.Fill(TemplateDataTable)

                ' Once we have the data, then fill the controls
                If TemplateDataTable.Rows.Count = 1 Then
                    Dim chkBox1 As CheckBox
                    ' The include box is found by the name LoadTabPages gave it.
                    chkBox1 = UiTab1.SelectedTab.Controls("chk" & UiTab1.SelectedTab.Text)

                    ' Check if template says include box is checked
                    Try
                        ' The box is ticked only when the template's Include is true and the
                        ' inspection is new. Include "True" with g_NewInspection False leaves it
                        ' clear, and the saved details below may tick it. A value CBool cannot
                        ' convert shows the message and leaves the box unchanged.
                        If CBool(TemplateDataTable.Rows(0).Item("Include").ToString) = True And frmMain.g_NewInspection = True Then
                            ' Ticking raises chkbox_CheckChanged at once, which builds the page
                            ' controls and fills them from the template before the next line runs.
                            chkBox1.Checked = True
                        Else
                            chkBox1.Checked = False
                        End If
                    Catch ex As Exception
                        MsgBox("Load of checkbox value ended with error: " & ex.Message, MsgBoxStyle.Critical, "Load Checkbox Value")
                    End Try

                    ' If template says include is yes, then we want to load the data in screen
                    If chkBox1.Checked = True Then
                        ' This repeats with the same row what the check handler just did. Because
                        ' the controls already exist, it only resets the comments and items.
                        LoadInspectionScreenFields(UiTab1.SelectedTab, _
                                    TemplateDataTable.Rows(0).Item("Comments").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem1").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem2").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem3").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem4").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem5").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem6").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem7").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem8").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem9").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem10").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem11").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem12").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem13").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem14").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem15").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem16").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem17").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem18").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem19").ToString, _
                                    TemplateDataTable.Rows(0).Item("LstBoxItem20").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem21").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem22").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem23").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem24").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem25").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem26").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem27").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem28").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem29").ToString, _
                                     TemplateDataTable.Rows(0).Item("LstBoxItem30").ToString _
                                                                )
                    End If
                End If

                TemplateData.Dispose()
                TemplateDataTable.Dispose()

                ' Load the information in case they have already gone to the work of selecting it

                ' Load Inspection Details information
                Dim strSQL2 As String = "SELECT * FROM InspDetail WHERE ClientID=? and Address1=? and TabName=?"

                Dim InspDetailData As OleDbDataAdapter = New OleDbDataAdapter(strSQL2, _
                                            My.Settings.PIGData1ConnectionString)
                ' Values are added in the order of the ? markers because OleDb matches them by
                ' position, not by name.
                InspDetailData.SelectCommand.Parameters.AddWithValue("@ClientID", frmMain.g_SelectedClientID)
                InspDetailData.SelectCommand.Parameters.AddWithValue("@Address1", If(frmMain.g_OpenInspectionAddress, String.Empty))
                InspDetailData.SelectCommand.Parameters.AddWithValue("@TabName", UiTab1.SelectedTab.Text)

                ' Fill Inspection Detail table
                Dim InspDetailDataTable As DataTable = New DataTable
                InspDetailData.Fill(InspDetailDataTable)

                ' Once we have the data, then fill the controls
                If InspDetailDataTable.Rows.Count = 1 Then

                    Dim chkBox1 As CheckBox
                    chkBox1 = UiTab1.SelectedTab.Controls("chk" & UiTab1.SelectedTab.Text)

                    ' A clear box raises chkbox_CheckChanged here, so the controls exist before
                    ' the lookups below. They come from the template, or are empty when there is
                    ' no template row. A box the template already ticked raises no event, and the
                    ' existing controls are used.
                    chkBox1.Checked = True

                    ' Load ListBox items from Inspection Details Table
                    Dim lbNotes As ListBox
                    lbNotes = UiTab1.SelectedTab.Controls("lstboxNotes")

                    ' Items loaded into listbox
                    ' This is to load the specific items from the tab
                    For k = 0 To 29
                        If InspDetailDataTable.Rows(0).Item("LstBoxItem" & k + 1).ToString <> String.Empty Then
                            lbNotes.Items.Add(InspDetailDataTable.Rows(0).Item("LstBoxItem" & k + 1))
                        End If
                    Next

                    ' Load Notes numbers company with notes count
                    Dim lbNotesNumbers As ListBox
                    lbNotesNumbers = UiTab1.SelectedTab.Controls("lstboxNotesNumbers")

                    ' Items loaded into listbox
                    Dim iCounter As Integer = 0
                    ' Numbers are rebuilt as 1 to n from the final note count; three notes give 1,
                    ' 2, 3.
                    lbNotesNumbers.Items.Clear()
                    For iCounter = 1 To lbNotes.Items.Count
                        lbNotesNumbers.Items.Add(iCounter)
                    Next

                    'Load Temp Comments
                    Dim txtTemp As TextBox
                    txtTemp = UiTab1.SelectedTab.Controls("txtTempComments")
                    ' This replaces the template comments that the check handler wrote, so the
                    ' saved text is what shows.
                    txtTemp.Text = InspDetailDataTable.Rows(0).Item("TemplateComments").ToString

                    ' Load Condition
                    Dim cbo As Janus.Windows.EditControls.UIComboBox
                    cbo = UiTab1.SelectedTab.Controls("cboCondition")
                    ' The saved condition description is written into the combo's text.
                    cbo.Text = InspDetailDataTable.Rows(0).Item("Condition").ToString

                End If

                InspDetailData.Dispose()
                InspDetailDataTable.Dispose()
            End If
        End If

    End Sub


    ''' <summary>
    ''' The notes and numbers lists of the selected page are passed so Add can append to both.
    ''' </summary>
    Public Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lb As ListBox
        Dim lb2 As ListBox
        lb = UiTab1.SelectedTab.Controls("lstboxNotes")
        lb2 = UiTab1.SelectedTab.Controls("lstboxNotesNumbers")

        EditListBoxItems("Add", UiTab1.SelectedTab.Text, lb, lb2)
    End Sub

    Public Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lb As ListBox
        lb = UiTab1.SelectedTab.Controls("lstboxNotes")
        ' Edit changes only the notes list, so the same list fills both list parameters.
        EditListBoxItems("Edit", UiTab1.SelectedTab.Text, lb, lb)
    End Sub

    Public Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lb As ListBox
        Dim lb2 As ListBox
        lb = UiTab1.SelectedTab.Controls("lstboxNotes")
        lb2 = UiTab1.SelectedTab.Controls("lstboxNotesNumbers")
        ' Delete works on both lists and renumbers the second.
        EditListBoxItems("Delete", UiTab1.SelectedTab.Text, lb, lb2)
    End Sub

    ''' <summary>
    ''' Shared by the comments box of every page.
    ''' </summary>
    Sub txtTempComments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bModified = True
    End Sub


    ''' <summary>
    ''' strAction selects "Add", "Edit" or "Delete", and any other value does nothing. Edit and
    ''' Delete need a selected note and show a warning otherwise.
    ''' </summary>
    Function EditListBoxItems(ByVal strAction As String, ByVal tbpSelected As String, ByVal ctrl As ListBox, ByVal ctrl2 As ListBox)
        ' iIndex holds the selection on entry, and Delete removes at this position in both lists.
        Dim iIndex As Integer = Nothing
        iIndex = ctrl.SelectedIndex
        Dim i As Integer
        Select Case strAction
            Case "Add"

                ' The default instance of the prompt form is opened through its own ShowDialog
                ' overload, which takes the action and the starting text.
                If frmPromptEditListBoxItem.ShowDialog("Add", "") = System.Windows.Forms.DialogResult.OK Then
                    ctrl.Items.Insert(ctrl.Items.Count, frmPromptEditListBoxItem.txtListBoxItem.Text)
                    ' The new number is the old count plus 1: after four notes numbered 1 to 4,
                    ' note five gets "5".
                    ctrl2.Items.Insert(ctrl2.Items.Count, CStr(ctrl2.Items.Count + 1))
                End If

                ' Disposing the default instance after each use means the next access to it
                ' creates a new form.
                frmPromptEditListBoxItem.Dispose()
                Exit Select
            Case "Edit"
                If ctrl.SelectedIndex = -1 Then
                    MsgBox("No item selected.", MsgBoxStyle.Exclamation, "Edit")
                    Exit Select
                End If
                ' The selected note's current text is passed as the starting text of the prompt.
                If frmPromptEditListBoxItem.ShowDialog("Edit", ctrl.SelectedItem.ToString) = System.Windows.Forms.DialogResult.OK Then
                    iIndex = ctrl.SelectedIndex
                    ' The note is replaced at the same position; the count does not change, so the
                    ' numbers list stays valid.
                    ctrl.Items(iIndex) = frmPromptEditListBoxItem.txtListBoxItem.Text
                End If
                frmPromptEditListBoxItem.Dispose()

            Case "Delete"
                If ctrl.SelectedIndex = -1 Then
                    MsgBox("No item selected.", MsgBoxStyle.Exclamation, "Delete")
                    Exit Select
                End If

                'Clear out Notes Numbers listbox and re-add numbers based on number of notes count

                If IsNothing(ctrl.SelectedItem) = False Then
                    ' Removed by position, so of two equal notes the selected one goes.
                    ctrl.Items.RemoveAt(iIndex)
                    ' Removing at iIndex keeps the numbers list the same length as the notes before the
                    ' numbers are rebuilt.
                    ctrl2.Items.RemoveAt(iIndex)
                End If

                i = Nothing
                ctrl2.Items.Clear()

                ' Renumbering closes the gap: with four notes and the second deleted, the three
                ' left are numbered 1, 2, 3 rather than 1, 3, 4.
                For i = 1 To ctrl.Items.Count
                    ctrl2.Items.Add(i)
                Next

        End Select
    End Function

    ''' <summary>
    ''' Double-click behaves like the Edit button on the selected page.
    ''' </summary>
    Sub lstboxNotes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lb As ListBox = UiTab1.SelectedTab.Controls("lstboxNotes")
        EditListBoxItems("Edit", UiTab1.SelectedTab.Text, lb, lb)

    End Sub

    ''' <summary>
    ''' Moves the numbers list's selection to the notes row just picked. The index is valid because
    ''' every change to the notes count rebuilds the numbers to the same length.
    ''' </summary>
    Sub lstboxNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim lstNotes As ListBox = Nothing
        Dim lstNumber As ListBox = Nothing
        Dim bFound1 As Boolean = False
        Dim bFound2 As Boolean = False
        ' Both lists are found by name among the selected page's controls, and the first match of
        ' each name is kept.
        For Each ctrl As Control In UiTab1.SelectedTab.Controls
            If TypeOf (ctrl) Is ListBox Then
                Dim lb As ListBox = DirectCast(ctrl, ListBox)

                If Not bFound1 Then
                    If lb.Name = "lstboxNotes" Then
                        lstNotes = lb
                        bFound1 = True
                    End If
                End If

                If Not bFound2 Then
                    If lb.Name = "lstboxNotesNumbers" Then
                        lstNumber = lb
                        bFound2 = True
                    End If
                End If
            End If
        Next

        If Not lstNotes Is Nothing And Not lstNumber Is Nothing Then
            ' Reordering by MouseMove keeps the count, so the same index still points at a row in
            ' both lists.
            lstNumber.SelectedIndex = lstNotes.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' The reverse direction: picking a number selects the note on the same row.
    ''' </summary>
    Sub lstboxNotesNumbers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lstNotes As ListBox = Nothing
        Dim lstNumber As ListBox = Nothing
        Dim bFound1 As Boolean = False
        Dim bFound2 As Boolean = False


        For Each ctrl As Control In UiTab1.SelectedTab.Controls
            If TypeOf (ctrl) Is ListBox Then
                Dim lb As ListBox = DirectCast(ctrl, ListBox)

                If Not bFound1 Then
                    If lb.Name = "lstboxNotes" Then
                        lstNotes = lb
                        bFound1 = True
                    End If
                End If

                If Not bFound2 Then
                    If lb.Name = "lstboxNotesNumbers" Then
                        lstNumber = lb
                        bFound2 = True
                    End If
                End If
            End If
        Next

        If Not lstNotes Is Nothing And Not lstNumber Is Nothing Then
            lstNotes.SelectedIndex = lstNumber.SelectedIndex
        End If

    End Sub

    ''' <summary>
    ''' Handles drops on the notes list of the selected page.
    ''' </summary>
    Sub lstboxNotes_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim lstboxNotes As ListBox = UiTab1.SelectedTab.Controls("lstboxNotes")
        Dim lstboxPreDefined As ListBox = UiTab1.SelectedTab.Controls("lstboxPreDefined")
        Dim lstboxNotesNumbers As ListBox = UiTab1.SelectedTab.Controls("lstboxNotesNumbers")

        ' The added text is the pre-defined list's current selection; the dragged data in e.Data
        ' is not read, and a drop with nothing selected adds nothing.
        If lstboxPreDefined.SelectedItem Is Nothing Then Exit Sub
        lstboxNotes.Items.Add(lstboxPreDefined.SelectedItem)

        ' Update Notes Number listbox with Notes count
        Dim iCounter As Integer = 0
        ' The numbers are rebuilt from the new count, so a fourth note gets 4.
        lstboxNotesNumbers.Items.Clear()
        For iCounter = 1 To lstboxNotes.Items.Count
            lstboxNotesNumbers.Items.Add(iCounter)
        Next

    End Sub

    ''' <summary>
    ''' Only a left press records a start row; IndexFromPoint gives -1 below the last row, and
    ''' MouseMove then does nothing.
    ''' </summary>
    Sub lstboxNotes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lbNotes As ListBox = UiTab1.SelectedTab.Controls("lstboxNotes")

        If e.Button = Windows.Forms.MouseButtons.Left Then

            Me.startIndex = lbNotes.IndexFromPoint(New Point(e.X, e.Y))

        End If
    End Sub

    ''' <summary>
    ''' With the left button held, each move onto another row swaps it with the tracked row, and
    ''' that row becomes the tracked one. The pressed note travels with the pointer: A, B, C dragged
    ''' from row 0 to 1 to 2 become B, A, C and then B, C, A.
    ''' </summary>
    Sub lstboxNotes_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lbNotes As ListBox = UiTab1.SelectedTab.Controls("lstboxNotes")

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim moveToIndex As Integer = lbNotes.IndexFromPoint(New Point(e.X, e.Y))
            If startIndex <> -1 And moveToIndex <> -1 And moveToIndex <> startIndex Then

                ' Swapped rows are stored back as their text.
                Dim tmpstr As String = lbNotes.Items(moveToIndex).ToString()
                lbNotes.Items(moveToIndex) = lbNotes.Items(CInt(startIndex)).ToString()
                lbNotes.Items(CInt(startIndex)) = tmpstr
                startIndex = moveToIndex
            End If
        End If
    End Sub

    Sub lstboxNotes_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Any dragged data is accepted as a copy, since the drop reads the pre-defined list's
        ' selection rather than e.Data.
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' A left press on a pre-defined row starts a copy drag carrying that item. DoDragDrop returns
    ''' only when the drop or cancel ends the drag.
    ''' </summary>
    Sub lstboxPreDefined_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lstboxNotes As ListBox = UiTab1.SelectedTab.Controls("lstboxNotes")
        Dim lstboxPreDefined As ListBox = UiTab1.SelectedTab.Controls("lstboxPreDefined")

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' initiate drag and drop
            Dim index As Integer = lstboxPreDefined.IndexFromPoint(New Point(e.X, e.Y))
            If index <> ListBox.NoMatches Then
                lstboxNotes.DoDragDrop(lstboxPreDefined.Items(index), DragDropEffects.Copy)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles drops on the comments box of the selected page.
    ''' </summary>
    Sub txtTempComments_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim txtTempComment As TextBox = UiTab1.SelectedTab.Controls("txtTempComments")
        Dim lstboxPreDefined As ListBox = UiTab1.SelectedTab.Controls("lstboxPreDefined")

        ' An empty box takes the phrase alone, with no leading blank line. Otherwise the phrase
        ' goes on a new line. A drop with nothing selected adds nothing.
        If lstboxPreDefined.SelectedItem Is Nothing Then Exit Sub
        If txtTempComment.Text = String.Empty Then
            txtTempComment.Text = lstboxPreDefined.SelectedItem.ToString
        Else
            ' vbNewLine is a carriage return and line feed, so "Roof worn" followed by a drop of
            ' "Gutters loose" shows as two lines.
            txtTempComment.Text = txtTempComment.Text + vbNewLine + lstboxPreDefined.SelectedItem.ToString
        End If
    End Sub

    Sub txtTempComments_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' The same acceptance rule as the notes list, for the comments box.
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' The first click reads the pictures from the database; every click opens the pictures dialog
    ''' and refreshes the indicator beside the button.
    ''' </summary>
    Public Sub btnPictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        If Not bPicturesLoaded Then
            ' Get the images that are associated with the section.
            Dim strSQL3 As String = "SELECT * FROM InspPictures WHERE [ClientID]=? and [Address]=?"

            Dim InspPictures As OleDbDataAdapter = New OleDbDataAdapter(strSQL3, _
                                                        My.Settings.PIGData1ConnectionString)
            InspPictures.SelectCommand.Parameters.AddWithValue("@ClientID", frmMain.g_SelectedClientID)
            InspPictures.SelectCommand.Parameters.AddWithValue("@Address", If(frmMain.g_OpenInspectionAddress, String.Empty))

            ' Fill Inspection Pictures into Data Table
            Dim InspPicturesDataTable As DataTable = New DataTable
            InspPictures.Fill(InspPicturesDataTable)
            Dim iRow As Integer

            ' Columns.Add throws when a column of that name exists, and the empty Catch swallows
            ' it, so this block runs as a create-once step shared with SavePictureInfo.
            Try
                tblPicturesDataTable.Columns.Add("Section")
                tblPicturesDataTable.Columns.Add("PicID")
                tblPicturesDataTable.Columns.Add("PicPath")
                tblPicturesDataTable.Columns.Add("PicCaption")
            Catch ex As Exception

            End Try


            ' Loop through all of the pictures from the InspPictures table
            iRow = tblPicturesDataTable.Rows.Count
            If InspPicturesDataTable.Rows.Count > 0 Then

                For k = 0 To InspPicturesDataTable.Rows.Count - 1
                    tblPicturesDataTable.Rows.Add()
                    tblPicturesDataTable.Rows(iRow).Item("Section") = InspPicturesDataTable.Rows(k).Item("Section").ToString
                    ' PictureID is parsed to Integer and stored in a string column; a value that
                    ' is not a whole number throws here.
                    tblPicturesDataTable.Rows(iRow).Item("PicID") = CInt(InspPicturesDataTable.Rows(k).Item("PictureID").ToString)
                    tblPicturesDataTable.Rows(iRow).Item("PicPath") = InspPicturesDataTable.Rows(k).Item("PicturePath").ToString
                    tblPicturesDataTable.Rows(iRow).Item("PicCaption") = InspPicturesDataTable.Rows(k).Item("PictureCaption").ToString

                    iRow = iRow + 1
                Next
            End If

            InspPictures.Dispose()
            InspPicturesDataTable.Dispose()

            bPicturesLoaded = True
        End If

        ' SavePictureInfo reads the dialog's text boxes, so it has to run before the Dispose
        ' below.
        If frmInspectionPictures.ShowDialog(txtSectionName, tblPicturesDataTable) = Windows.Forms.DialogResult.OK Then

            Call SavePictureInfo()

        End If

        Dim picPicsLoaded As PictureBox = UiTab1.SelectedTab.Controls("picPicsLoaded")
        ' The indicator counts only this section's rows in the table.
        If tblPicturesDataTable.Select("Section = '" & txtSectionName.Replace("'", "''") & "'").Length > 0 Then
            picPicsLoaded.Visible = True
            ' The check mark is set back at its layout position and raised above the other
            ' controls.
            picPicsLoaded.Location = New Point(477, 50)
            picPicsLoaded.BringToFront()
        Else
            picPicsLoaded.Visible = False
        End If

        ' Disposing the default dialog instance means the next click opens a new form.
        frmInspectionPictures.Dispose()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Replaces the current section's rows with one row for each filled path among the dialog's ten
    ''' picture slots; rows of other sections stay.
    ''' </summary>
    Private Sub SavePictureInfo()
        Try
            ' These are the same create-once column adds as in btnPictures_Click; a duplicate name
            ' throws and the empty Catch swallows it.
            tblPicturesDataTable.Columns.Add("Section")
            tblPicturesDataTable.Columns.Add("PicID")
            tblPicturesDataTable.Columns.Add("PicPath")
            tblPicturesDataTable.Columns.Add("PicCaption")
        Catch ex As Exception

        End Try

        Dim iRow As Integer = 0
        iRow = tblPicturesDataTable.Rows.Count

        'Delete rows for this particular section
        If tblPicturesDataTable.Rows.Count > 0 Then
            ' The loop runs from the end so that removing a row does not shift rows not yet
            ' checked.
            For k = tblPicturesDataTable.Rows.Count - 1 To 0 Step -1
                If tblPicturesDataTable.Rows(k).Item("Section") = txtSectionName Then
                    tblPicturesDataTable.Rows(k).Delete()
                End If
            Next
        End If

        ' iRow equals the row count, so Rows(iRow) is the row that the next Rows.Add() appends.
        iRow = tblPicturesDataTable.Rows.Count

        'Insert new records based on current section


        ' Picture 1
        If frmInspectionPictures.txtPic1.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 1
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic1.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic1.Text
            iRow = iRow + 1
        End If

        ' Picture 2
        If frmInspectionPictures.txtPic2.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 2
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic2.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic2.Text
            iRow = iRow + 1
        End If

        ' Picture 3
        If frmInspectionPictures.txtPic3.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 3
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic3.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic3.Text
            iRow = iRow + 1
        End If

        ' Picture 4
        If frmInspectionPictures.txtPic4.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 4
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic4.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic4.Text
            iRow = iRow + 1
        End If

        ' Picture 5
        If frmInspectionPictures.txtPic5.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 5
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic5.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic5.Text
            iRow = iRow + 1
        End If

        ' Picture 6
        If frmInspectionPictures.txtPic6.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 6
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic6.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic6.Text
            iRow = iRow + 1
        End If

        ' Picture 7
        If frmInspectionPictures.txtPic7.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 7
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic7.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic7.Text
            iRow = iRow + 1
        End If

        ' Picture 8
        If frmInspectionPictures.txtPic8.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 8
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic8.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic8.Text
            iRow = iRow + 1
        End If

        ' Picture 9
        If frmInspectionPictures.txtPic9.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 9
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic9.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic9.Text
            iRow = iRow + 1
        End If

        ' Picture 10
        If frmInspectionPictures.txtPic10.Text <> String.Empty Then
            tblPicturesDataTable.Rows.Add()
            tblPicturesDataTable.Rows(iRow).Item("Section") = txtSectionName
            tblPicturesDataTable.Rows(iRow).Item("PicID") = 10
            tblPicturesDataTable.Rows(iRow).Item("PicPath") = frmInspectionPictures.txtPic10.Text
            tblPicturesDataTable.Rows(iRow).Item("PicCaption") = frmInspectionPictures.txtCaptionPic10.Text
            iRow = iRow + 1
        End If

    End Sub


    ''' <summary>
    ''' Subclasses the windows of two list boxes so that a vertical scroll of either copies its top
    ''' row to the other.
    ''' </summary>
    Private Class ListBoxSyncScroll
        Inherits NativeWindow

        ''' <summary>
        ''' The Win32 message a window receives for a vertical scroll-bar action.
        ''' </summary>
        Private Const WM_VSCROLL As Integer = &H115

        Private sourceLB As ListBox
        Private targetLB As ListBox
        ''' <summary>
        ''' Second instance on the other list with the roles swapped; its own field stays Nothing,
        ''' so the pairing goes no further.
        ''' </summary>
        Private bidirectional As ListBoxSyncScroll


        ''' <summary>
        ''' Used only for the partner instance, which gets its lists and handle from the public
        ''' constructor.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Sub New(ByVal lb1 As ListBox, ByVal lb2 As ListBox)
            'Store the Listboxes, and assign their Handles

            sourceLB = lb1
            targetLB = lb2

            If (lb1 IsNot Nothing) Then
                ' Reading Handle creates the list's window if needed; from then on this instance's
                ' WndProc sees that list's messages.
                AssignHandle(lb1.Handle)
            End If

            'Bidirectional scrolling
            bidirectional = New ListBoxSyncScroll()
            bidirectional.sourceLB = lb2
            bidirectional.targetLB = lb1

            If (lb2 IsNot Nothing) Then
                bidirectional.AssignHandle(lb2.Handle)
            End If
        End Sub

        'Intercept the Window Message
        Protected Overrides Sub WndProc(ByRef m As Message)
            ' The list scrolls in the base handler, so its TopIndex is copied after it.
            MyBase.WndProc(m)

            'Scroll
            If m.Msg = WM_VSCROLL AndAlso targetLB IsNot Nothing Then
                ' Copies the first visible row: if the scrolled list now shows row 12 at the top,
                ' the other list does too.
                targetLB.TopIndex = sourceLB.TopIndex
            End If
        End Sub

    End Class
End Class
