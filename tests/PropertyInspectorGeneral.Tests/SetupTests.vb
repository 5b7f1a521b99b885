' Setup and document control: clients, company, conditions, sections, report template,
' report texts, each from its ribbon command on the main window.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection
Imports Property_Inspector_General

''' <summary>
''' Handlers for forms are registered with OnForm before the click that opens the form. Db runs SQL
''' against the data file, and its result is compared directly in asserts.
''' </summary>
Public Class SetupTests
    Inherits BehindTheLicence

    ' Answers the next one-field prompt (section name, template item) with text.
    Private Shared Sub Prompt(text As String)
        ' Only the first TextBox among the form's direct children gets the text. btnOK is searched
        ' for through nested containers as well. This must be called before the click that opens
        ' the prompt.
        OnForm(Of Form)(
            Sub(f)
                f.Controls.OfType(Of TextBox).First().Text = text
                CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
            End Sub)
    End Sub

    ' Presses the mouse on item from and moves it over the items up to [to], as a user drags.
    Private Shared Sub Drag(list As ListBox, from As Integer, [to] As Integer)
        ' The first step sends MouseDown and each later step sends MouseMove, each 2 pixels inside
        ' the item's top-left corner. The steps move one item at a time toward [to], which is
        ' included. For example, from 2 to 0 gives a press on item 2, then moves over items 1 and
        ' 0. No MouseUp is sent, and when from equals [to] only the press is sent.
        Dim i = from
        Do
            Dim r = list.GetItemRectangle(i)
            GetType(Control).GetMethod(If(i = from, "OnMouseDown", "OnMouseMove"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0)})
            If i = [to] Then Exit Do
            i += Math.Sign([to] - from)
        Loop
    End Sub

    <Test>
    Public Sub MaintainClients_Add_MakesTheNewClientTheCurrentRow()
        ' a blank second name, as the new client's, once made the first such client current
        Db("INSERT INTO Clients (FirstName1, LastName1, FirstName2, LastName2) VALUES ('Ann', 'Adams', '', '')")
        ShowMainWithoutItsLoad()
        Click(Main.cmdMaintainClients)
        OnForm(Of frmClientsDetail)(
            Sub(d)
                d.txtFirstName1.Text = "Bob"
                d.txtLastName1.Text = "Brown"
                d.txtPhone.Text = "5551234567"
                d.btnOK.PerformClick()
            End Sub)
        Forms.frmClients.btnAdd.PerformClick()
        Assert.That(Forms.frmClients.grdEX1.GetValue("Last Name"), [Is].EqualTo("Brown"))
        ' Matching by name and phone shows that the current row is Bob Brown, not the earlier
        ' client whose second name is also blank.
        Assert.That(Forms.frmClients.grdEX1.GetValue("ID"), [Is].EqualTo(Db("SELECT ID FROM Clients WHERE LastName1 = 'Brown' AND Phone = '5551234567'")))
    End Sub

    <Test>
    Public Sub MaintainClients_FilterAsYouType_EditAndDeleteTheCheckedClients()
        Db("INSERT INTO Clients (FirstName1, LastName1) VALUES ('Ann', 'Adams'), ('Bob', 'Brown'), ('Cy', 'Cole')")
        ShowMainWithoutItsLoad()
        Click(Main.cmdMaintainClients)
        Dim grid = Forms.frmClients.grdEX1
        ' In last-name order the rows are Adams, Brown, Cole. Typing "br" moves the current row to
        ' Brown.
        grid.Sort(grid.Columns("Last Name"), ListSortDirection.Ascending)
        Forms.frmClients.txtSearch.Text = "br"
        Assert.That(grid.GetValue("First Name"), [Is].EqualTo("Bob"))

        Dim shown As String = Nothing
        OnForm(Of frmClientsDetail)(
            Sub(d)
                shown = d.txtLastName1.Text
                d.txtLastName2.Text = "Brown-Lee"
                d.btnOK.PerformClick()
            End Sub)
        Forms.frmClients.btnEdit.PerformClick()
        Assert.That(shown, [Is].EqualTo("Brown"))
        Assert.That(Db("SELECT LastName2 FROM Clients WHERE FirstName1 = 'Bob'"), [Is].EqualTo("Brown-Lee"))

        ' Deleting rows 0 and 2 leaves only Brown. This shows the search did not hide Adams and
        ' Cole; it only moved the current row.
        grid.Rows(0).Cells("Selector").Value = True
        grid.Rows(2).Cells("Selector").Value = True
        ' The answer is queued before the click that asks the question.
        Dialogs.Answer("Yes")
        Forms.frmClients.btnDelete.PerformClick()
        Assert.That(Dialogs.Said("You are about to delete 2 client record(s)."))
        Assert.That(Db("SELECT group_concat(LastName1) FROM Clients"), [Is].EqualTo("Brown"))
    End Sub

    <Test>
    Public Sub MaintainClients_RefusesAClientWithoutLastNameAndADeleteWithNothingChecked()
        ShowMainWithoutItsLoad()
        Click(Main.cmdMaintainClients)
        Dim refusal As String = Nothing
        OnForm(Of frmClientsDetail)(
            Sub(d)
                d.txtFirstName1.Text = "Ann"
                ' OK without a last name is refused through the error provider. Cancel then closes
                ' the form without saving. Delete with nothing checked adds the single expected
                ' message.
                d.btnOK.PerformClick()
                refusal = d.ErrorProvider1.GetError(d.txtLastName1)
                d.btnCancel.PerformClick()
            End Sub)
        Forms.frmClients.btnAdd.PerformClick()
        Forms.frmClients.btnDelete.PerformClick()
        Assert.That(refusal, [Is].EqualTo("Last name is required."))
        Assert.That(Db("SELECT COUNT(*) FROM Clients"), [Is].EqualTo(0))
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Delete Client: No records selected."}))
    End Sub

    <Test>
    Public Sub CompanyInformation_FirstSaveCreatesTheRow_TheNextShowsAndEditsIt()
        Dim logo = Path.Combine(DataFolder.Folder, "logo.png")
        ' A small image file is written so that the saved logo path points to a real picture.
        Using b As New Bitmap(8, 8)
            b.Save(logo)
        End Using
        Dim cancelEnabled As Boolean = True
        OnForm(Of frmCompanyInfo)(
            Sub(c)
                ' On the first showing there is no company row, and Cancel is expected to be
                ' disabled.
                cancelEnabled = c.btnCancel.Enabled
                c.CoNameTextBox.Text = "Acme Inspections"
                c.txtLogoPath.Text = logo
                c.txtSaveToFolder.Text = DataFolder.Folder
                c.cboReportType.Text = "Summary"
                c.chkIncludeTOC.Checked = True
                c.btnSave.PerformClick()
            End Sub)
        Click(Main.cmdCompanyInfo)
        Assert.That(cancelEnabled, [Is].False)
        Assert.That(Dialogs.Said("Company Information saved successfully."))

        Dim shown As String = Nothing
        OnForm(Of frmCompanyInfo)(
            Sub(c)
                ' The second showing must load every value back from the saved row, including the
                ' picture from the logo path.
                shown = String.Join("|", c.CoNameTextBox.Text, c.txtSaveToFolder.Text, c.cboReportType.Text, c.chkIncludeTOC.Checked, c.picCompanyLogo.Image IsNot Nothing)
                c.CoPhoneTextBox.Text = "555-0100"
                c.btnSave.PerformClick()
            End Sub)
        Click(Main.cmdCompanyInfo)
        Assert.That(shown, [Is].EqualTo(String.Join("|", "Acme Inspections", DataFolder.Folder, "Summary", True, True)))
        ' A count of 1 shows that the second Save updated the existing row rather than adding
        ' another.
        Assert.That(Db("SELECT COUNT(*) || '|' || CoPhone || '|' || CoIncludeTOC || '|' || CoLogoPath FROM Company"), [Is].EqualTo("1|555-0100|1|" & logo))
    End Sub

    <Test>
    Public Sub CompanyInformation_RefusesAMissingReportFolder_StaysOpenWhenTheSaveFails()
        Dim refusal As String = Nothing, rowsAfterFailure As String = Nothing
        OnForm(Of frmCompanyInfo)(
            Sub(c)
                c.txtSaveToFolder.Text = Path.Combine(DataFolder.Folder, "nowhere")
                c.btnSave.PerformClick()
                ' The missing-folder error is attached to the browse button, not to the text box.
                refusal = c.ErrorProvider1.GetError(c.btnBrowse)
                c.txtSaveToFolder.Text = DataFolder.Folder
                c.CoNameTextBox.Text = "Acme Inspections"
                ' The trigger aborts any insert into Company, so the next Save fails. The counts
                ' from the program's dataset and from the table are both expected to be 0. After
                ' the trigger is dropped, a third Save from the same open form succeeds.
                Db("CREATE TRIGGER NoCompany BEFORE INSERT ON Company BEGIN SELECT RAISE(ABORT, 'database is locked'); END")
                c.btnSave.PerformClick()
                rowsAfterFailure = Main.PIGData1DataSet.Tables("Company").Rows.Count & "|" & Db("SELECT COUNT(*) FROM Company")
                Db("DROP TRIGGER NoCompany")
                c.btnSave.PerformClick()
            End Sub)
        Click(Main.cmdCompanyInfo)
        Assert.That(refusal, [Is].EqualTo("Folder not found."))
        Assert.That(rowsAfterFailure, [Is].EqualTo("0|0"))
        Assert.That(Dialogs.Messages.Skip(1).First(), Does.EndWith("Company Information Update - Failed"))
        Assert.That(Dialogs.Messages.Last(), Does.EndWith("Company Information saved successfully."))
        Assert.That(Db("SELECT CoName FROM Company"), [Is].EqualTo("Acme Inspections"))
    End Sub

    <Test>
    Public Sub DefineConditions_AddSearchEditAndDelete()
        ShowMainWithoutItsLoad()
        Click(Main.cmdDefineConditions)
        Dim conditions = Forms.frmConditions
        ' Each entry is split into an ID and a Description. After both adds, the current row is
        ' the last one added, P.
        For Each c In {"G|Good", "P|Poor"}
            OnForm(Of frmConditionsDetail)(
                Sub(d)
                    d.txtID.Text = c.Split("|"c)(0)
                    d.txtDescription.Text = c.Split("|"c)(1)
                    d.btnOK.PerformClick()
                End Sub)
            conditions.btnAdd.PerformClick()
        Next
        Assert.That(conditions.grdEX1.GetValue("ID"), [Is].EqualTo("P"))

        ' In description order the rows are Good, Poor. "go" moves to Good, which Edit then opens.
        conditions.grdEX1.Sort(conditions.grdEX1.Columns("Description"), ListSortDirection.Ascending)
        conditions.txtSearch.Text = "go"
        OnForm(Of frmConditionsDetail)(
            Sub(d)
                d.txtDefinition.Text = "No defects seen"
                d.btnOK.PerformClick()
            End Sub)
        conditions.btnEdit.PerformClick()
        Assert.That(Db("SELECT CondDefinition FROM Conditions WHERE CondID = 'G'"), [Is].EqualTo("No defects seen"))

        ' Row 1 is Poor in this order, so only G remains after the delete.
        conditions.grdEX1.Rows(1).Cells("Selector").Value = True
        Dialogs.Answer("Yes")
        conditions.btnDelete.PerformClick()
        Assert.That(Db("SELECT group_concat(CondID) FROM Conditions"), [Is].EqualTo("G"))
    End Sub

    <Test>
    Public Sub DefineConditions_RefusesABlankIDAndA21stCondition()
        ' Nineteen conditions leave room for one more before the limit of 20.
        For i = 1 To 19
            Db("INSERT INTO Conditions (CondID, CondDescription) VALUES ('C" & i & "', 'Condition " & i & "')")
        Next
        ShowMainWithoutItsLoad()
        Click(Main.cmdDefineConditions)
        Dim refusal As String = Nothing
        OnForm(Of frmConditionsDetail)(
            Sub(d)
                d.txtDescription.Text = "Fair"
                d.btnOK.PerformClick()
                refusal = d.ErrorProvider1.GetError(d.txtID)
                ' A blank ID is refused by the error provider. "C1" is refused as a duplicate,
                ' giving the first message. "F" is then saved as the twentieth condition.
                d.txtID.Text = "C1"
                d.btnOK.PerformClick()
                d.txtID.Text = "F"
                d.btnOK.PerformClick()
            End Sub)
        Forms.frmConditions.btnAdd.PerformClick()
        ' The detail handler was registered only once. This second Add must be refused with the
        ' limit message before any detail form opens.
        Forms.frmConditions.btnAdd.PerformClick()
        Assert.That(refusal, [Is].EqualTo("ID is required."))
        Assert.That(Dialogs.Messages(0), Does.StartWith("Add Condition: Add condition failed with error: "))
        Assert.That(Dialogs.Messages.Skip(1), [Is].EqualTo({"Conditions: You have reached the maximum limit of 20 conditions. No more can be added."}))
        Assert.That(Db("SELECT COUNT(*) FROM Conditions"), [Is].EqualTo(20))
    End Sub

    <Test>
    Public Sub PropertySectionEditor_EditedListIsSavedInListOrder()
        Db("INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 0), ('Attic', 1), ('Yard', 2)")
        Dim listed As String() = Nothing
        OnForm(Of frmSectionEditor)(
            Sub(s)
                listed = Items(s.lstboxSections)
                ' From Roof, Attic, Yard, Garage is added at the end. Editing index 1 gives Attic
                ' and Insulation, and deleting index 2 drops Yard. The drag from 2 to 0 then gives
                ' Garage, Roof, Attic and Insulation, which are saved as numbers 0 to 2.
                Prompt("Garage")
                s.btnAdd.PerformClick()
                s.lstboxSections.SelectedIndex = 1
                Prompt("Attic and Insulation")
                s.btnEdit.PerformClick()
                s.lstboxSections.SelectedIndex = 2
                s.btnDelete.PerformClick()
                Drag(s.lstboxSections, 2, 0)
                ' The trigger makes the first Save fail on Garage and report an insert error.
                ' After the trigger is dropped, the second Save writes the whole list. The final
                ' query shows exactly the three rows in list order, with nothing left over from
                ' the failed attempt.
                Db("CREATE TRIGGER NoGarage BEFORE INSERT ON PropertySections WHEN NEW.SectionName = 'Garage' BEGIN SELECT RAISE(ABORT, 'database is locked'); END")
                s.btnSave.PerformClick()
                Db("DROP TRIGGER NoGarage")
                s.btnSave.PerformClick()
                ' Setting DialogResult closes the modal editor after the saves.
                s.DialogResult = DialogResult.Cancel
            End Sub)
        Click(Main.cmdSectionEditor)
        Assert.That(listed, [Is].EqualTo({"Roof", "Attic", "Yard"}))
        Assert.That(Dialogs.Messages.Count, [Is].EqualTo(2))
        Assert.That(Dialogs.Messages(0), Does.StartWith("Save Template: Insert failed with error: "))
        Assert.That(Dialogs.Messages(1), [Is].EqualTo("Save Sections: Property Sections List saved successfully."))
        Assert.That(Db("SELECT group_concat(SectionNumber || ':' || SectionName, ', ') FROM PropertySections"), [Is].EqualTo("0:Garage, 1:Roof, 2:Attic and Insulation"))
    End Sub

    <Test>
    Public Sub PropertySectionEditor_RefusesABlankOrTakenNameAndAnEditWithNothingSelected()
        Db("INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 0)")
        OnForm(Of frmSectionEditor)(
            Sub(s)
                ' Edit with nothing selected is refused. " " counts as blank, and "roof" matches
                ' "Roof" as a taken name. Cancel follows each refused OK, so nothing is added.
                s.btnEdit.PerformClick()
                For Each name In {" ", "roof"}
                    OnForm(Of frmSectionEditorDetail)(
                        Sub(d)
                            d.txtSection.Text = name
                            d.btnOK.PerformClick()
                            d.btnCancel.PerformClick()
                        End Sub)
                    s.btnAdd.PerformClick()
                Next
                s.btnCancel.PerformClick()
            End Sub)
        Click(Main.cmdSectionEditor)
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Edit: Please select a Section Name to edit.", "Section: Section name cannot be blank.", "Section: There is already a section with this name."}))
        Assert.That(Db("SELECT COUNT(*) FROM PropertySections"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub InspectionReportTemplate_OneRowPerSection_ReloadedOnEachShowing()
        ' Only Attic has a template row. The saved result expects one row for each section, Roof
        ' included.
        Db("INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 0), ('Attic', 1)")
        Db("INSERT INTO Template (Include, TabName, TabKey, Comments) VALUES (0, 'Attic', 'Attic', 'Dusty')")
        Dim atticComments As String = Nothing
        OnForm(Of frmInspReportTemplate)(
            Sub(t)
                ' Selecting a section loads its stored comments into the editor.
                t.lstboxSections.SelectedIndex = 1
                atticComments = t.txtComments.Text
                t.lstboxSections.SelectedIndex = 0
                t.chkInclude.Checked = True
                t.txtComments.Text = "Seen from the ground."
                ' The items start as Leaks, Moss, Flashing. Editing index 1 gives Moss growth, and
                ' deleting index 0 leaves Moss growth, Flashing. The drag from 1 to 0 gives
                ' Flashing, Moss growth, stored as items 1 and 2 with item 3 empty.
                For Each item In {"Leaks", "Moss", "Flashing"}
                    Prompt(item)
                    t.btnAdd.PerformClick()
                Next
                t.lstboxItems.SelectedIndex = 1
                Prompt("Moss growth")
                t.btnEdit.PerformClick()
                t.lstboxItems.SelectedIndex = 0
                t.btnDelete.PerformClick()
                Drag(t.lstboxItems, 1, 0)
                t.btnSave.PerformClick()
            End Sub)
        Click(Main.cmdReportTemplate)
        Assert.That(atticComments, [Is].EqualTo("Dusty"))
        Assert.That(Dialogs.Said("Report Template saved successfully."))
        Assert.That(Db("SELECT group_concat(TabName || ':' || Include || ':' || Comments || ':' || LstBoxItem1 || ',' || LstBoxItem2 || ',' || LstBoxItem3, '; ') FROM Template"),
                    [Is].EqualTo("Roof:1:Seen from the ground.:Flashing,Moss growth,; Attic:0:Dusty:,,"))

        ' The comment is changed behind the form. The next showing must display the new value,
        ' which shows the template is reloaded each time.
        Db("UPDATE Template SET Comments = 'Changed elsewhere' WHERE TabName = 'Roof'")
        Dialogs.Answer() ' the same form is shown again
        Dim shown As String = Nothing
        OnForm(Of frmInspReportTemplate)(
            Sub(t)
                shown = t.txtComments.Text & "|" & String.Join(",", Items(t.lstboxItems))
                t.btnCancel.PerformClick()
            End Sub)
        Click(Main.cmdReportTemplate)
        Assert.That(shown, [Is].EqualTo("Changed elsewhere|Flashing,Moss growth"))
    End Sub

    <Test>
    Public Sub InspectionReportTemplate_RefusesA31stItemAndAnEditWithNothingSelected()
        Db("INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 0)")
        Db("INSERT INTO Template (Include, TabName, TabKey, Comments) VALUES (0, 'Roof', 'Roof', '')")
        ' All 30 item columns are filled, so the section's list is full.
        Db("UPDATE Template SET " & String.Join(", ", Enumerable.Range(1, 30).Select(Function(i) "LstBoxItem" & i & " = 'Item " & i & "'")))
        OnForm(Of frmInspReportTemplate)(
            Sub(t)
                ' Edit with no selection is refused. Add must also be refused before any prompt
                ' appears, since no Prompt handler is registered.
                t.lstboxItems.ClearSelected()
                t.btnEdit.PerformClick()
                t.btnAdd.PerformClick()
                t.btnCancel.PerformClick()
            End Sub)
        Click(Main.cmdReportTemplate)
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Edit: Please select an item to edit.", "Add: A section holds at most 30 pre-defined items."}))
    End Sub

    <Test>
    Public Sub NewInspection_StartsFromTheSectionsAndTheirTemplate()
        Db("INSERT INTO Clients (FirstName1, LastName1) VALUES ('Ann', 'Adams')")
        Db("INSERT INTO PropertySections (SectionName, SectionNumber) VALUES ('Roof', 0), ('Attic', 1)")
        ' Only Roof has a template row, with Include set and two items. Attic is given none.
        Db("INSERT INTO Template (Include, TabName, TabKey, Comments, LstBoxItem1, LstBoxItem2) VALUES (1, 'Roof', 'Roof', 'Seen from the ground.', 'Leaks', 'Moss')")
        ShowMainWithoutItsLoad()
        OnForm(Of frmPromptNewInspectionClient)(
            Sub(p)
                p.cboClients.Focus()
                p.cboClients.Value = Db("SELECT ID FROM Clients")
                p.txtAddr1.Text = "1 Main St"
                p.btnCreate.PerformClick()
            End Sub)
        Click(Main.cmdNewInspection)
        ' The details panel is selected so its section tree is in use.
        Main.uipNavigator.SelectedPanel = Main.uipDetails
        ' The tree lists sections in SectionNumber order.
        Assert.That(Main.tvwDetails.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text), [Is].EqualTo({"Roof", "Attic"}))
        ' The tab page is keyed by section name, and its controls carry the section name in their
        ' names, as in chkRoof.
        Dim roof = Forms.frmInspectionDetails.UiTab1.TabPages("Roof")
        Assert.That(CType(roof.Controls("chkRoof"), CheckBox).Checked)
        Assert.That(roof.Controls("txtTempComments").Text, [Is].EqualTo("Seen from the ground."))
        Assert.That(Items(CType(roof.Controls("lstboxPreDefined"), ListBox)), [Is].EqualTo({"Leaks", "Moss"}))
    End Sub

    <Test>
    Public Sub InspectionReportSetup_SummaryNotesAreSavedThenShownWithTheirFormattingAndUpdated()
        ' The first pass finds no notes row, so the editor is empty and not bold. The second pass
        ' must show "First notes" with its first word bold from the first pass.
        For Each notes In {"First notes", "Second notes"}
            Dim shown As String = Nothing
            OnForm(Of frmDocumentControl)(
                Sub(f)
                    OnForm(Of frmDocumentControlEdit)(
                        Sub(edit)
                            Dim save = edit.btnSave
                            ' The control at the centre of Save must be Save itself, and its
                            ' bottom must lie within the client area. Together these check that
                            ' the button is uncovered and fully visible.
                            Dim onSave = edit.GetChildAtPoint(New Point(save.Left + save.Width \ 2, save.Top + save.Height \ 2))
                            edit.txtEditText.Select(0, 5)
                            ' The TextLength guard makes an empty editor report False instead of
                            ' reading a selection font.
                            Dim firstBold = edit.txtEditText.TextLength > 0 AndAlso edit.txtEditText.SelectionFont.Bold
                            shown = String.Join("|", edit.Text, edit.txtEditText.Text.TrimEnd(), firstBold, onSave Is save AndAlso save.Bottom <= edit.ClientSize.Height)
                            edit.txtEditText.Text = notes
                            ' Only the first word is bolded. In the second pass this puts "\b "
                            ' before "Second" in the stored RTF.
                            edit.txtEditText.Select(0, notes.IndexOf(" "))
                            edit.btnBold.PerformClick()
                            save.PerformClick()
                        End Sub)
                    f.btnEditSummary.PerformClick()
                    f.btnClose.PerformClick()
                End Sub)
            Click(Main.cmdDocuments)
            Assert.That(shown, [Is].EqualTo(If(notes = "First notes", "Edit - Summary Notes||False|True", "Edit - Summary Notes|First notes|True|True")))
        Next
        ' One row after two saves shows the second save updated the notes rather than inserting
        ' new ones.
        Assert.That(Db("SELECT COUNT(*) FROM DocSummary"), [Is].EqualTo(1))
        Assert.That(CStr(Db("SELECT SummaryNotes FROM DocSummary")), Does.StartWith("{\rtf").And.Contains("\b S").And.Contains(" notes"))
    End Sub

    <Test>
    Public Sub SetupCommands_AreRefusedWhileAnInspectionIsOpen()
        Main.g_InspectionOpened = True
        ' With an inspection open, each of the five commands gives its own refusal message, in the
        ' order clicked.
        For Each cmd In {Main.cmdMaintainClients, Main.cmdCompanyInfo, Main.cmdDefineConditions, Main.cmdReportTemplate, Main.cmdDocuments}
            Click(cmd)
        Next
        Assert.That(Dialogs.Messages, [Is].EqualTo({
            "Inspection Open: Please close the current inspection before updating Client Information.",
            "Inspection Open: Please close the current inspection before updating Company Information.",
            "Inspection Open: Please close the current inspection before updating Conditions.",
            "Inspection Open: Please close the current inspection before updating the Report Template.",
            "Inspection Open: Please close the current inspection before updating Documents."}))
    End Sub
End Class
