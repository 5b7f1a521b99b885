Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection
Imports Janus.Windows.EditControls
Imports Property_Inspector_General

' The inspection jobs: new, open, general data, details, pictures, summary, save, close, delete,
' each from its ribbon command. Mono shows MDI children (and runs their Load) only under a shown
' main window, so the main window is shown here with its Load (the licence check) taken off its
' Load event; the program's check stays as it is.
Public Class InspectionTests
    Inherits BehindTheLicence

    ''' <summary>
    ''' NUnit runs the base class's SetUp before this one, so these rows go into the fresh data
    ''' folder made there. Every test therefore starts with two clients, two sections, two
    ''' conditions, a two-row template and one default summary.
    ''' </summary>
    <SetUp>
    Public Sub Seed()
        ' Section numbers 1 and 2 fix the tree order Roof then Kitchen. Include 1 for Roof and 0
        ' for Kitchen decides which section box starts checked. Kitchen's empty LstBoxItem2 is why
        ' only one predefined Kitchen item is expected later.
        Db("INSERT INTO Clients (ID, FirstName1, LastName1, Phone) VALUES (1, 'Ann', 'Baker', '555-0101'), (2, 'Carl', 'Dunn', '555-0202');" &
            "INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 1), ('Kitchen', 2);" &
            "INSERT INTO Conditions (CondID, CondDescription) VALUES ('G', 'Good'), ('P', 'Poor');" &
            "INSERT INTO Template (Include, TabName, TabKey, Comments, LstBoxItem1, LstBoxItem2) VALUES (1, 'Roof', 'Roof', 'Seen from the ground.', 'Shingles worn', 'Gutters clean'), (0, 'Kitchen', 'Kitchen', 'Kitchen notes.', 'Sink leaks', '');" &
            "INSERT INTO DocSummary (SummaryNotes) VALUES ('{\rtf1\ansi Default summary.\par}');")
        ' This runs after the inserts, so whatever the shown main window reads at start already
        ' finds the seeded rows.
        ShowMainWithoutItsLoad()
    End Sub

    ' Two saved inspections: Baker at 5 Elm St (Roof and Kitchen, a picture, a summary), Dunn at 7 Oak Ave.
    Private Sub SeedSaved()
        ' Client 1 has a third summary row at a second address that has no header; the save and
        ' delete tests check that this row survives. Client 2's header has an empty PicPath1.
        Db("INSERT INTO InspHeader (ClientID, Address1, City, AgentName, InspDate, PicPath1) VALUES (1, '5 Elm St', 'Springfield', 'Pat', '2024-03-05 09:30:00', '/pics/house.jpg'), (2, '7 Oak Ave', 'Shelbyville', 'Sam', '2024-04-01 14:00:00', '');" &
            "INSERT INTO InspDetail (ClientID, Address1, TabName, TabKey, TabID, Condition, TemplateComments, LstBoxItem1) VALUES (1, '5 Elm St', 'Roof', 'Roof', 0, 'Poor', 'Old roof.', 'Moss'), (1, '5 Elm St', 'Kitchen', 'Kitchen', 1, 'Good', '', 'Tidy'), (2, '7 Oak Ave', 'Roof', 'Roof', 0, 'Good', '', '');" &
            "INSERT INTO InspPictures (ClientID, Address, Section, PictureID, PicturePath, PictureCaption) VALUES (1, '5 Elm St', 'Roof', 1, '/pics/roof.jpg', 'Ridge'), (2, '7 Oak Ave', 'Roof', 1, '/pics/oak.jpg', 'Oak');" &
            "INSERT INTO InspSummary (ClientID, Address1, Summary) VALUES (1, '5 Elm St', '{\rtf1\ansi Elm summary.\par}'), (1, '9 Pine Rd', '{\rtf1\ansi Pine summary.\par}'), (2, '7 Oak Ave', '{\rtf1\ansi Oak summary.\par}');")
    End Sub

    ''' <summary>
    ''' The handler is queued before the click because the prompt is modal: Click does not return
    ''' until the dialog timer has handed the prompt to this handler and the prompt has closed. Each
    ''' box is focused before its text is set, as a user would do it.
    ''' </summary>
    Private Sub NewInspection(address As String)
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmPromptNewInspectionClient)
                           p.cboClients.Select()
                           p.cboClients.Text = "Baker"
                           p.txtAddr1.Select()
                           p.txtAddr1.Text = address
                           p.btnCreate.PerformClick()
                       End Sub)
        Click(Main.cmdNewInspection)
    End Sub

    ' Open Inspection: the user sorts by a column and types in the search box; the found row is opened.
    Private Sub OpenInspection(column As String, search As String)
        ' The grid is sorted by the given column before the search text is typed, so the search
        ' runs over that sorted order. Open then loads whichever row the search lands on.
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmPromptOpenInspection)
                           p.grdEX1.Sort(p.grdEX1.Columns(column), ListSortDirection.Ascending)
                           p.txtSearch.Text = search
                           p.btnOpen.PerformClick()
                       End Sub)
        Click(Main.cmdOpenInspection)
    End Sub

    ' The Details panel, on the section picked in the tree.
    Private Function Section(name As String) As Control
        ' The panel is switched only when needed. Selecting Details brings frmInspectionDetails
        ' forward, and its tab control is read below.
        If Main.uipNavigator.SelectedPanel IsNot Main.uipDetails Then Main.uipNavigator.SelectedPanel = Main.uipDetails
        ' Only top-level nodes are searched. First throws when no section has that name, so a
        ' missing section fails the test at once instead of clicking nothing.
        Dim node = Main.tvwDetails.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
        ' This calls the protected OnNodeMouseClick method as the tree itself would on a single
        ' left click. The program's NodeMouseClick handler then selects the matching page.
        Raise(Main.tvwDetails, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0))
        ' The returned page is then searched by control name (chk plus the section name,
        ' lstboxNotes, btnPictures and so on) through its direct Controls collection.
        Return Forms.frmInspectionDetails.UiTab1.SelectedTab
    End Function

    ''' <summary>
    ''' GetType gives the runtime type, and protected On methods inherited from the base control
    ''' classes are found too. A misspelt name makes GetMethod return Nothing, so Invoke fails with
    ''' a NullReferenceException.
    ''' </summary>
    Private Shared Sub Raise(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' Clicks a note button of the page; Add and Edit get text through the note prompt.
    Private Sub NoteButton(page As Control, button As String, Optional text As String = Nothing)
        ' The prompt handler is queued only when text is given. Delete, and Edit or Delete with
        ' nothing selected, open no prompt, so a queued handler would be left over to catch the
        ' next, unrelated modal form.
        If text IsNot Nothing Then Dialogs.OnForm(Sub(f)
                                                      CType(f, frmPromptEditListBoxItem).txtListBoxItem.Text = text
                                                      CType(f, frmPromptEditListBoxItem).btnOK.PerformClick()
                                                  End Sub)
        ' The string indexer of Controls looks only at direct children, by Name.
        CType(page.Controls(button), Button).PerformClick()
    End Sub

    ' The pictures dialog of the page: fill writes slots (path, caption, …) and saves; it gives the slots it showed.
    Private Function Pictures(page As Control, ParamArray fill() As String) As String
        ' shown is set inside the handler, which runs before the PerformClick below returns
        ' because the dialog is shown modally from that click.
        Dim shown As String = Nothing
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmInspectionPictures)
                           ' The slots are read before anything is filled. They show what the
                           ' dialog loaded for this section: after Pictures(roof, a, "Front", b,
                           ' "Back"), a later Pictures(roof) gives a & "|Front|" & b.
                           shown = p.txtPic1.Text & "|" & p.txtCaptionPic1.Text & "|" & p.txtPic2.Text
                           ' Values come in path and caption pairs. i = 0 fills slot 1 (0 \ 2 + 1)
                           ' and i = 2 fills slot 2. With no values the loop is skipped and the
                           ' dialog is saved unchanged, which is how the tests read the slots
                           ' back. Passing "", "" empties slot 1.
                           For i = 0 To fill.Length - 1 Step 2
                               ' Find with True also searches nested containers; the first match
                               ' is taken.
                               p.Controls.Find("txtPic" & (i \ 2 + 1), True)(0).Text = fill(i)
                               p.Controls.Find("txtCaptionPic" & (i \ 2 + 1), True)(0).Text = fill(i + 1)
                           Next
                           p.btnSave.PerformClick()
                       End Sub)
        CType(page.Controls("btnPictures"), Button).PerformClick()
        Return shown
    End Function

    ''' <summary>
    ''' A real 4 by 4 bitmap is written into the test's data folder, because the pictures dialog
    ''' refuses a path whose file does not exist (see the last test).
    ''' </summary>
    Private Function MakePicture(name As String) As String
        Dim file = Path.Combine(DataFolder.Folder, name)
        Using b As New Bitmap(4, 4)
            b.Save(file)
        End Using
        Return file
    End Function

    <Test>
    Public Sub NewInspection_OpensTheGeneralFormWithClientAndAddressAndTheSectionTree()
        NewInspection("5 Elm St")

        Dim g = Forms.frmInspectionGeneral
        ' A new inspection sets both flags; And on two Booleans gives one Boolean for Assert.
        Assert.That(Main.g_InspectionOpened And Main.g_NewInspection)
        Assert.That(g.Visible And g.MdiParent Is Main)
        Assert.That({g.txtClientID.Value, g.cboClients.Text, g.txtFirstName.Text, g.txtPhone1.Text, g.txtAddr1.Text}, [Is].EqualTo({1D, "Baker", "Ann", "555-0101", "5 Elm St"}))
        ' The tree holds one top-level node per PropertySections row, in section-number order.
        Assert.That(Main.tvwDetails.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text), [Is].EqualTo({"Roof", "Kitchen"}))
        Assert.That(Main.StatusBar.Panels("Client").Text & Main.StatusBar.Panels("Address").Text, Does.Contain("Client: Ann Baker").And.Contain("Address: 5 Elm St"))
    End Sub

    <Test>
    Public Sub OpenInspection_FiltersBySearchTextAndShowsTheSavedHeader()
        SeedSaved()
        ' listed is captured inside the handler before the search is typed, so it counts every
        ' saved header: 2 with SeedSaved.
        Dim listed As Integer
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmPromptOpenInspection)
                           listed = p.grdEX1.RowCount
                           ' With the grid sorted by ClientID, typing "car" leads Open to the
                           ' client-2 inspection, as the status bar and header asserts below
                           ' check.
                           p.grdEX1.Sort(p.grdEX1.Columns("ClientID"), ListSortDirection.Ascending)
                           p.txtSearch.Text = "car"
                           p.btnOpen.PerformClick()
                       End Sub)
        Click(Main.cmdOpenInspection)

        Dim g = Forms.frmInspectionGeneral
        Assert.That(listed, [Is].EqualTo(2))
        Assert.That(Main.g_InspectionOpened And Not Main.g_NewInspection)
        Assert.That(Main.StatusBar.Panels("Client").Text & Main.StatusBar.Panels("Address").Text, Does.Contain("Client: Carl Dunn").And.Contain("Address: 7 Oak Ave"))
        ' Date and time come from separate pickers, so each is formatted with only its own part.
        Assert.That({g.txtAddr1.Text, g.txtCity.Text, g.txtAgentName.Text, g.cboClients.Text, g.datpkrInspDate.Value.ToString("yyyy-MM-dd"), g.datpkrInspTime.Value.ToString("HH:mm")},
                    [Is].EqualTo({"7 Oak Ave", "Shelbyville", "Sam", "Dunn", "2024-04-01", "14:00"}))

        ' The client in the first row of the list (the lowest ID) shows by name too.
        Dialogs.Answer("No")
        ' Closing an opened inspection asks whether to save; the queued No discards, so nothing is
        ' written back before the second open.
        Click(Main.cmdCloseInspection)
        OpenInspection("Address1", "5 Elm")
        Assert.That(Forms.frmInspectionGeneral.cboClients.Text, [Is].EqualTo("Baker"))
    End Sub

    <Test>
    Public Sub GeneralData_HousePictureAndNavigationBetweenPanels()
        ' The file must exist because the general form's picture chooser is filled with its full
        ' path.
        Dim house = MakePicture("house.png")
        NewInspection("5 Elm St")
        Dim g = Forms.frmInspectionGeneral
        ' The chooser opened by btnPicture is a modal Form here, so it is driven through its
        ' controls: the first ComboBox with empty text takes the path and the button labelled Open
        ' confirms it.
        Dialogs.OnForm(Sub(f)
                           f.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = house
                           f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                       End Sub)
        g.btnPicture.PerformClick()
        Assert.That(g.txtPicPath1.Text, [Is].EqualTo(house))
        Assert.That(g.picCheckMark.Visible)

        ' Selecting Details shows both the details and the summary forms as MDI children (asserted
        ' next). The first tab shown is the first section's.
        Main.uipNavigator.SelectedPanel = Main.uipDetails
        Assert.That(Forms.frmInspectionDetails.Visible And Forms.frmInspectionSummary.Visible)
        Assert.That(Forms.frmInspectionDetails.UiTab1.SelectedTab.Text, [Is].EqualTo("Roof"))
        Assert.That(Main.btnSave.Enabled)
        ' After every change the chosen form is in front and fills the workspace.
        Dim workspace = Main.Controls.OfType(Of MdiClient).First()
        ' Starting from Details, this order covers each of the six moves between the three panels
        ' once: to Summary, Details, General, Summary, General, Details.
        For Each panel In {Main.uipDetails, Main.uipSummary, Main.uipDetails, Main.uipGeneral, Main.uipSummary, Main.uipGeneral, Main.uipDetails}
            Main.uipNavigator.SelectedPanel = panel
            ' DoEvents lets pending activation and layout messages run before the z-order is read.
            Application.DoEvents()
            ' Index 0 of a Controls collection is the front of the z-order, so this is the MDI
            ' child on top.
            Dim front = CType(workspace.Controls(0), Form)
            ' The CType gives the nested If a common Form type. The panel name is the failure
            ' message, so a failing step names its panel.
            Assert.That(front, [Is].SameAs(If(panel Is Main.uipDetails, Forms.frmInspectionDetails, If(panel Is Main.uipSummary, CType(Forms.frmInspectionSummary, Form), g))), panel.Name)
            Assert.That(front.WindowState = FormWindowState.Maximized AndAlso front.Bounds.Contains(workspace.ClientRectangle), panel.Name)
        Next
    End Sub

    <Test>
    Public Sub Details_PagesFromTemplate_NotesAddedEditedDraggedReorderedDeleted()
        NewInspection("5 Elm St")
        Dim roof = Section("Roof")
        ' Both sections get a page, even the one the template leaves unchecked.
        Assert.That(Forms.frmInspectionDetails.UiTab1.TabPages.Count, [Is].EqualTo(2))
        Assert.That(CType(roof.Controls("chkRoof"), CheckBox).Checked)
        Assert.That(roof.Controls("txtTempComments").Text, [Is].EqualTo("Seen from the ground."))
        Assert.That(Items(roof.Controls("lstboxPreDefined")), [Is].EqualTo({"Shingles worn", "Gutters clean"}))
        Assert.That(CType(roof.Controls("cboCondition"), ComboBox).Items.Count, [Is].EqualTo(2))

        Dim notes = CType(roof.Controls("lstboxNotes"), ListBox)
        Dim predefined = CType(roof.Controls("lstboxPreDefined"), ListBox)
        ' The note added by the drop comes from the selected predefined item (index 1, "Gutters
        ' clean"); the "x" in the DataObject does not appear in any assert.
        Dim dragGutters = Sub()
                              predefined.SelectedIndex = 1
                              Raise(notes, "OnDragDrop", New DragEventArgs(New DataObject("x"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                          End Sub
        ' Notes after each step: [Flashing loose], then a drop adds Gutters clean, then Valley
        ' clear is added, then row 0 is edited. That leaves [Flashing at chimney, Gutters clean,
        ' Valley clear].
        NoteButton(roof, "btnAdd", "Flashing loose")
        dragGutters()
        NoteButton(roof, "btnAdd", "Valley clear")
        notes.SelectedIndex = 0
        NoteButton(roof, "btnEdit", "Flashing at chimney")
        ' Pressing 2 pixels inside row 0 and moving into row 1 with the button down swaps those
        ' rows, giving [Gutters clean, Flashing at chimney, Valley clear]. The second drop then
        ' appends Gutters clean again.
        Dim r0 = notes.GetItemRectangle(0), r1 = notes.GetItemRectangle(1)
        Raise(notes, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, r0.Top + 2, 0))
        Raise(notes, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5, r1.Top + 2, 0))
        dragGutters()
        Assert.That(Items(notes), [Is].EqualTo({"Gutters clean", "Flashing at chimney", "Valley clear", "Gutters clean"}))
        ' Removing the fourth row must also renumber the parallel numbers list to 1..3.
        notes.SelectedIndex = 3
        NoteButton(roof, "btnDelete")
        Assert.That(Items(notes), [Is].EqualTo({"Gutters clean", "Flashing at chimney", "Valley clear"}))
        Assert.That(Items(roof.Controls("lstboxNotesNumbers")), [Is].EqualTo({"1", "2", "3"}))

        Dim kitchen = Section("Kitchen")
        Assert.That(CType(kitchen.Controls("chkKitchen"), CheckBox).Checked, [Is].False)
        ' Checking the Kitchen box loads its template comments and only its non-empty predefined
        ' items.
        CType(kitchen.Controls("chkKitchen"), CheckBox).Checked = True
        Assert.That(kitchen.Controls("txtTempComments").Text, [Is].EqualTo("Kitchen notes."))
        Assert.That(Items(kitchen.Controls("lstboxPreDefined")), [Is].EqualTo({"Sink leaks"}))
    End Sub

    ' frmTempTest2, the notes page's prototype that no command opens: Add with no note selected, drops
    ' with nothing selected, and a dropped note deleted again.
    <Test>
    Public Sub NotesPrototype_AddAndDropWithNothingSelected_DroppedNoteKeepsTheNumbersLevel()
        ' frmTempTest2 is shown as an ordinary window, not modally, and Using disposes it even
        ' when an assert fails.
        Using t As New frmTempTest2
            t.Show()
            Dialogs.OnForm(Sub(f)
                               CType(f, frmPromptEditListBoxItem).txtListBoxItem.Text = "Item11"
                               CType(f, frmPromptEditListBoxItem).btnOK.PerformClick()
                           End Sub)
            t.btnAdd.PerformClick()
            ' The same drop arguments are raised three times. Only the third drop has a predefined
            ' item selected.
            Dim drop = New DragEventArgs(New DataObject("x"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            Raise(t.lstboxNotes, "OnDragDrop", drop)
            Raise(t.txtTempComments, "OnDragDrop", drop)
            t.lstboxPreDefined.SelectedIndex = 0
            Raise(t.lstboxNotes, "OnDragDrop", drop)
            ' After the add and the drops, the numbers list must end at 12.
            Assert.That(Items(t.lstboxNotesNumbers).Last(), [Is].EqualTo("12"))
            ' Index 11 is the last note, the one dropped from the predefined list. Deleting it
            ' must bring both lists back to 11 rows and leave the comments box empty.
            t.lstboxNotes.SelectedIndex = 11
            t.btnDelete.PerformClick()
            Assert.That(Items(t.lstboxNotes).Last() & "|" & Items(t.lstboxNotesNumbers).Length & "|" & t.txtTempComments.Text, [Is].EqualTo("Item11|11|"))
        End Using
    End Sub

    ' With exactly one section its page loads as the first page does with several: the template
    ' for a new inspection, the saved notes for an opened one, which a save keeps.
    <Test>
    Public Sub Details_ExactlyOneSection_LoadsItsPageForNewAndOpenedInspections()
        ' Only the Roof section remains, so the tree and the tab control hold exactly one entry.
        Db("DELETE FROM PropertySections WHERE SectionName = 'Kitchen'")
        NewInspection("5 Elm St")
        Dim roof = Section("Roof")
        Assert.That(CType(roof.Controls("chkRoof"), CheckBox).Checked)
        Assert.That(roof.Controls("txtTempComments").Text, [Is].EqualTo("Seen from the ground."))
        ' Closing the new inspection asks whether to save; No discards it before the saved rows
        ' are seeded.
        Dialogs.Answer("No")
        Click(Main.cmdCloseInspection)

        ' The Kitchen detail row stays in InspDetail, but with no Kitchen section it gets no page.
        SeedSaved()
        OpenInspection("Address1", "5 Elm")
        roof = Section("Roof")
        Assert.That(CType(roof.Controls("chkRoof"), CheckBox).Checked)
        Assert.That(Items(roof.Controls("lstboxNotes")), [Is].EqualTo({"Moss"}))
        Main.uipNavigator.SelectedPanel = Main.uipGeneral
        ' btnSave is the General panel's save button; the Roof note must come back unchanged from
        ' the database.
        Main.btnSave.PerformClick()
        Assert.That(Dialogs.Said("Inspection saved successfully."))
        Assert.That(Db("SELECT LstBoxItem1 FROM InspDetail WHERE ClientID = 1 AND TabName = 'Roof'"), [Is].EqualTo("Moss"))
    End Sub

    <Test>
    Public Sub Pictures_PerSectionWithCaptions_KeptUntilSave()
        Dim a = MakePicture("a.png"), b = MakePicture("b.png"), c = MakePicture("c.png")
        NewInspection("5 Elm St")
        Dim roof = Section("Roof")
        ' Roof gets slots 1 and 2. Kitchen is checked before its single picture is set.
        Pictures(roof, a, "Front", b, "Back")
        Assert.That(roof.Controls("picPicsLoaded").Visible)
        Dim kitchen = Section("Kitchen")
        CType(kitchen.Controls("chkKitchen"), CheckBox).Checked = True
        Pictures(kitchen, c, "Sink")

        ' Reading back with no values proves each section kept its own slots. Kitchen's empty slot
        ' 2 leaves the trailing separator.
        Assert.That(Pictures(Section("Roof")), [Is].EqualTo(a & "|Front|" & b))
        Assert.That(Pictures(Section("Kitchen")), [Is].EqualTo(c & "|Sink|"))
        ' Pictures are held in memory until a save, so nothing has been written yet.
        Assert.That(Db("SELECT COUNT(*) FROM InspPictures"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Summary_DefaultForNewInspection_SavedForExisting_FormattingButtons()
        NewInspection("5 Elm St")
        Main.uipNavigator.SelectedPanel = Main.uipSummary
        Dim s = Forms.frmInspectionSummary
        Assert.That(s.txtEditText.Text, Does.StartWith("Default summary."))
        ' The first 7 characters are made bold and red. The single character at index 1 lies
        ' inside them, so it shows bold, red and the new size together.
        s.txtEditText.Select(0, 7)
        s.btnBold.PerformClick()
        s.btnRed.PerformClick()
        s.txtEditText.Select(1, 1)
        s.cboPointSizes.Text = "14"
        ' Setting Text does not raise SelectionChangeCommitted, which fires only for user choices,
        ' so the event is raised directly to apply size 14.
        Raise(s.cboPointSizes, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.That({s.txtEditText.SelectionFont.Bold, s.txtEditText.SelectionFont.Size, s.txtEditText.SelectionColor.ToArgb()}, [Is].EqualTo({True, 14, Color.Red.ToArgb()}))

        Dialogs.Answer("No")
        Click(Main.cmdCloseInspection)
        SeedSaved()
        OpenInspection("Address1", "5 Elm")
        Main.uipNavigator.SelectedPanel = Main.uipSummary
        Assert.That(Forms.frmInspectionSummary.txtEditText.Text, Does.StartWith("Elm summary."))
    End Sub

    <Test>
    Public Sub Save_NewInspectionWithTwoSectionsNotesAndAPicture_ReopensAsSaved()
        Dim pic = MakePicture("roof.png")
        ' The first two message boxes get OK and then Yes; any later ones get their first button.
        Dialogs.Answer("OK", "Yes")
        NewInspection("5 Elm St")
        Forms.frmInspectionGeneral.txtCity.Text = "Springfield"
        ' Today plus 9.5 hours is 09:30, which the strftime check below reads back from InspDate.
        Forms.frmInspectionGeneral.datpkrInspTime.Value = Today.AddHours(9.5)
        Dim roof = Section("Roof")
        NoteButton(roof, "btnAdd", "Flashing loose")
        CType(roof.Controls("cboCondition"), UIComboBox).Text = "Poor"
        Pictures(roof, pic, "Ridge")
        Dim kitchen = Section("Kitchen")
        CType(kitchen.Controls("chkKitchen"), CheckBox).Checked = True
        NoteButton(kitchen, "btnAdd", "Tap drips")
        Main.uipNavigator.SelectedPanel = Main.uipSummary
        Forms.frmInspectionSummary.txtEditText.Text = "Sound house."
        ' After this save the inspection is no longer open (asserted below). In the next test the
        ' same button leaves it open when the last queued answer is No.
        Main.btnSave2.PerformClick()

        Assert.That(Dialogs.Said("Inspection saved successfully."))
        Assert.That(Main.g_InspectionOpened, [Is].False)
        Assert.That(Db("SELECT City || ' ' || strftime('%H:%M', InspDate) FROM InspHeader WHERE ClientID = 1 AND Address1 = '5 Elm St'"), [Is].EqualTo("Springfield 09:30"))
        ' Rows are joined in TabID order. Kitchen's condition was never set, so its part holds an
        ' empty condition between the separators.
        Assert.That(Db("SELECT group_concat(TabName || '/' || Condition || '/' || TemplateComments || '/' || LstBoxItem1, ';') FROM (SELECT * FROM InspDetail ORDER BY TabID)"),
                    [Is].EqualTo("Roof/Poor/Seen from the ground./Flashing loose;Kitchen//Kitchen notes./Tap drips"))
        ' PictureID 1 is the slot number of the one Roof picture.
        Assert.That(Db("SELECT Address || Section || PictureID || PicturePath || PictureCaption FROM InspPictures"), [Is].EqualTo("5 Elm StRoof1" & pic & "Ridge"))
        Assert.That(Db("SELECT Summary FROM InspSummary"), Does.Contain("Sound house."))

        OpenInspection("Address1", "5 Elm")
        Assert.That(Forms.frmInspectionGeneral.txtCity.Text, [Is].EqualTo("Springfield"))
        roof = Section("Roof")
        Assert.That(Items(roof.Controls("lstboxNotes")), [Is].EqualTo({"Flashing loose"}))
        Assert.That(roof.Controls("cboCondition").Text, [Is].EqualTo("Poor"))
        Assert.That(Pictures(roof), [Is].EqualTo(pic & "|Ridge|"))
        kitchen = Section("Kitchen")
        Assert.That(CType(kitchen.Controls("chkKitchen"), CheckBox).Checked)
        Assert.That(Items(kitchen.Controls("lstboxNotes")), [Is].EqualTo({"Tap drips"}))
        Assert.That(Forms.frmInspectionSummary.txtEditText.Text, Does.StartWith("Sound house."))
    End Sub

    <Test>
    Public Sub Save_ExistingInspection_DeletesUncheckedSections_KeepsTheClientsOtherSummaries()
        SeedSaved()
        ' Two OK answers go to the two error boxes of the failed save. OK and No go to the boxes
        ' of the second save, which leaves the inspection open.
        Dialogs.Answer("OK", "OK", "OK", "No")
        OpenInspection("Address1", "5 Elm")
        Dim roof = Section("Roof")
        Assert.That(Items(roof.Controls("lstboxNotes")), [Is].EqualTo({"Moss"}))
        CType(Section("Kitchen").Controls("chkKitchen"), CheckBox).Checked = False
        Main.uipNavigator.SelectedPanel = Main.uipSummary
        Forms.frmInspectionSummary.txtEditText.Text = "New Elm summary."
        ' a delete that fails is no successful save
        Db("CREATE TRIGGER KeepDetail BEFORE DELETE ON InspDetail BEGIN SELECT RAISE(ABORT, 'database is locked'); END")
        Main.btnSave2.PerformClick()
        ' Messages is not cleared between the two saves, so this exact list proves the failed save
        ' showed only these two boxes.
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Remove Detail Record: Delete of detail record ended in error.", "Save Inspection: Inspection not saved successfully."}))
        Db("DROP TRIGGER KeepDetail")
        Main.btnSave2.PerformClick()

        ' With the trigger gone, only the unchecked section's row is removed; the checked Roof row
        ' stays.
        Assert.That(Db("SELECT group_concat(Address1 || '/' || TabName) FROM InspDetail WHERE ClientID = 1"), [Is].EqualTo("5 Elm St/Roof"))
        Assert.That(Db("SELECT Summary FROM InspSummary WHERE Address1 = '5 Elm St'"), Does.Contain("New Elm summary."))
        Assert.That(Db("SELECT Summary FROM InspSummary WHERE Address1 = '9 Pine Rd'"), Does.Contain("Pine summary."))
        Assert.That(Db("SELECT COUNT(*) FROM InspPictures WHERE ClientID = 1"), [Is].EqualTo(1))
        Assert.That(Main.g_InspectionOpened)
    End Sub

    <Test>
    Public Sub Save_AfterRemovingEveryPicture_RemovesTheStoredOnes()
        SeedSaved()
        Dialogs.Answer("OK", "No")
        OpenInspection("Address1", "5 Elm")
        ' Emptying slot 1 leaves the Roof section with no picture. The save must then delete
        ' client 1's stored picture rows while client 2's row stays.
        Pictures(Section("Roof"), "", "")
        Main.uipNavigator.SelectedPanel = Main.uipGeneral
        Main.btnSave.PerformClick()
        Assert.That(Db("SELECT COUNT(*) FROM InspPictures WHERE ClientID = 1"), [Is].EqualTo(0))
        Assert.That(Db("SELECT COUNT(*) FROM InspPictures WHERE ClientID = 2"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub Close_AsksWhenUnsaved_ThenClosesFormsAndPanels()
        NewInspection("5 Elm St")
        Main.uipNavigator.SelectedPanel = Main.uipDetails
        ' Yes to the unsaved-inspection question leaves the inspection open with its three MDI
        ' children: general, details and summary.
        Dialogs.Answer("Yes")
        Click(Main.cmdCloseInspection)
        Assert.That(Dialogs.Said("Inspection not saved. Do you want to save it?"))
        Assert.That(Main.g_InspectionOpened And Main.MdiChildren.Length = 3)

        Dialogs.Answer("No")
        Click(Main.cmdCloseInspection)
        Assert.That(Main.g_InspectionOpened, [Is].False)
        Assert.That(Main.MdiChildren, [Is].Empty)
        ' Closing without saving also closes the navigator and hides the status bar and the
        ' workspace.
        Assert.That(Main.uipNavigator.Closed And Not Main.StatusBar.Visible And Not Main.uipWorkspace.Visible)
    End Sub

    <Test>
    Public Sub DeleteInspection_RemovesTheCheckedInspectionFromEveryTable()
        SeedSaved()
        Dialogs.Answer("Yes")
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmPromptOpenInspection)
                           Dim row = p.grdEX1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Address1").Value.ToString() = "5 Elm St")
                           ' Ticking the Selector cell marks the row for deletion. The click is
                           ' posted with BeginInvoke so it runs in the dialog's own message loop,
                           ' where the timer can answer the confirmation box (Yes).
                           row.Cells("Selector").Value = True
                           f.BeginInvoke(Sub()
                                             p.btnDelete.PerformClick()
                                             p.Close()
                                         End Sub)
                       End Sub)
        Click(Main.cmdDeleteInspection)

        Assert.That(Dialogs.Said("You are about to delete 1 inspection record(s)."))
        For Each table In {"InspHeader", "InspDetail", "InspSummary"}
            ' group_concat over no rows gives NULL, which arrives as DBNull.Value. Client 1's
            ' summary for the second address has no header, so the delete leaves it in place.
            Assert.That(Db($"SELECT group_concat(Address1) FROM {table} WHERE ClientID = 1"), [Is].EqualTo(If(table = "InspSummary", "9 Pine Rd", DBNull.Value)), table)
        Next
        Assert.That(Db("SELECT COUNT(*) FROM InspPictures WHERE Address = '5 Elm St'"), [Is].EqualTo(0))
        ' What remains is client 2's header, detail and picture rows, one each. Db returns Object,
        ' so the + is late-bound.
        Assert.That(Db("SELECT COUNT(*) FROM InspHeader") + Db("SELECT COUNT(*) FROM InspDetail") + Db("SELECT COUNT(*) FROM InspPictures"), [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub WhileAnInspectionIsOpen_OtherCommandsAskToCloseItFirst()
        NewInspection("5 Elm St")
        ' Answer() clears the queues and Messages, so each refusal box gets its first button and
        ' the count below covers only these 14 commands.
        Dialogs.Answer()
        For Each c In {Main.cmdNewInspection, Main.cmdOpenInspection, Main.cmdDeleteInspection, Main.cmdReportTemplate, Main.cmdMaintainClients, Main.cmdDefineConditions,
                       Main.cmdCompanyInfo, Main.cmdDocuments, Main.cmdInspectionReport, Main.cmdSystemAdmin, Main.cmdCompactRepair, Main.cmdCoverPage,
                       Main.cmdBackupRestore, Main.cmdActivityReport}
            Click(c)
        Next
        Assert.That(Dialogs.Messages.Where(Function(m) m.StartsWith("Inspection Open: Please close the current inspection before")).Count(), [Is].EqualTo(14))
        ' No command may leave a modal form open after its refusal.
        Assert.That(Application.OpenForms.Cast(Of Form).Count(Function(f) f.Modal), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Refusals_NoClients_NoInspections_NoAddress_NoNoteSelected_MissingPictureFile()
        Db("DELETE FROM Clients")
        Click(Main.cmdNewInspection)
        Assert.That(Dialogs.Said("No client records have been set up."))
        ' The clicks are posted so they run in the dialog's own message loop, where the timer can
        ' answer the boxes they open; the form is then closed.
        Dialogs.OnForm(Sub(f) f.BeginInvoke(Sub()
                                                CType(f, frmPromptOpenInspection).btnOpen.PerformClick()
                                                Raise(CType(f, frmPromptOpenInspection).grdEX1, "OnDoubleClick", EventArgs.Empty)
                                                f.Close()
                                            End Sub))
        Click(Main.cmdOpenInspection)
        ' Skip(1) passes over the no-client message from the New Inspection attempt above.
        Assert.That(Dialogs.Messages.Skip(1), [Is].EqualTo({"Print: No inspections exist.", "Address Lookup: No record selected."}))
        Assert.That(Main.g_InspectionOpened, [Is].False)
        Db("INSERT INTO Clients (ID, FirstName1, LastName1) VALUES (1, 'Ann', 'Baker')")

        Dim noAddress As String = Nothing, noClient As String = Nothing
        ' The first Create has a client and no address; the second has an address and no client.
        ' The second must clear the address error, so the part after "|" is empty.
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmPromptNewInspectionClient)
                           p.cboClients.Select()
                           p.cboClients.Text = "Baker"
                           p.txtAddr1.Select()
                           p.btnCreate.PerformClick()
                           noAddress = p.ErrorProvider1.GetError(p.txtAddr1)
                           p.cboClients.Text = ""
                           p.txtAddr1.Text = "5 Elm St"
                           p.btnCreate.PerformClick()
                           noClient = p.ErrorProvider1.GetError(p.cboClients) & "|" & p.ErrorProvider1.GetError(p.txtAddr1)
                           p.btnCancel.PerformClick()
                       End Sub)
        Click(Main.cmdNewInspection)
        Assert.That(noAddress, [Is].EqualTo("Address is required."))
        Assert.That(noClient, [Is].EqualTo("Client selection is required.|"))
        Assert.That(Main.g_InspectionOpened, [Is].False)

        NewInspection("5 Elm St")
        Dim roof = Section("Roof")
        ' Answer() clears Messages, so the exact list below holds only the three refusals from the
        ' section page.
        Dialogs.Answer()
        ' No text is given, so no prompt is queued: with no note selected, Edit and Delete show
        ' only a message box.
        NoteButton(roof, "btnEdit")
        NoteButton(roof, "btnDelete")
        Dialogs.OnForm(Sub(f)
                           Dim p = CType(f, frmInspectionPictures)
                           p.txtPic1.Text = "/no/such.png"
                           ' Save must refuse the missing file with a message box, and the dialog
                           ' stays open until Cancel. Both clicks are posted so the timer can
                           ' answer that box.
                           f.BeginInvoke(Sub()
                                             p.btnSave.PerformClick()
                                             p.btnCancel.PerformClick()
                                         End Sub)
                       End Sub)
        CType(roof.Controls("btnPictures"), Button).PerformClick()
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Edit: No item selected.", "Delete: No item selected.", "Picture #1: The file path for Picture #1 is not valid. The file does not exist."}))
        ' The marker stays hidden because no picture was kept for the section.
        Assert.That(roof.Controls("picPicsLoaded").Visible, [Is].False)
    End Sub
End Class
