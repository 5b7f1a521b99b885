''' <summary>
''' Lets the user attach up to ten pictures to one named section, each picture being a file path
''' with a caption, over two tab pages of five slots each. ShowDialog fills the slots from the
''' matching rows of a DataTable and stores the section name for the page headings. It then opens
''' the form modally, and Load resets the form to page one. Browse buttons fill slots strictly top
''' to bottom, Clear buttons empty a slot and move every later slot up, and Show buttons preview a
''' slot: slots 1 to 5 in picPreview1, slots 6 to 10 in picPreview2. Save returns OK only after the
''' path checks in ValidateForm pass.
''' </summary>
Public Class frmInspectionPictures

#Region "Global Variables"
    ''' <summary>
    ''' Section name handed to ShowDialog. Load and the two page-arrow handlers build the
    ''' lblPictures heading from it, so it has to be assigned before the form is shown.
    ''' </summary>
    Dim txtSectionName As String = String.Empty
    Dim bPicturesAlreadyLoadedFromFile As Boolean = False
#End Region

#Region "Form Load and Unload"

    ''' <summary>
    ''' Runs as MyBase.ShowDialog shows the form. ShowDialog below calls it only after setting
    ''' txtSectionName, so the heading built here already contains the section name.
    ''' </summary>
    Private Sub frmInspectionPictures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The tab headers are hidden, so the user changes pages with the picBack and picForward
        ' arrows, whose handlers set SelectedTab.
        UiTab1.ShowTabs = False

        ' Page one holds slots 1 to 5, so only the forward arrow is offered. picBack_Click repeats
        ' these same three steps, so the form looks the same whether page one is reached at load
        ' or by going back.
        UiTab1.SelectedTab = tabPictureTab1

        picBack.Visible = False
        picForward.Visible = True

        ' Same heading text that picBack_Click writes. The page-two text differs only in the slot
        ' range.
        lblPictures.Text = "Pictures (1-5) for Section: " & txtSectionName
     

        ' The first preview box and its label stay hidden until a Show or Browse handler has
        ' loaded an image into it and made them visible.
        picPreview1.Visible = False
        lblPicPreview1.Visible = False

        ' Only the label of the second preview is hidden here; the Show and Browse handlers for
        ' slots 6 to 10 set both picPreview2 and this label visible when they load an image.
        lblPicPreview2.Visible = False

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills the ten slots from the rows of tblPicturesDataTable whose Section equals strSectionName. It then
    ''' shows the form modally and returns its DialogResult: OK after a Save that passes validation,
    ''' Cancel after Cancel or the title-bar close.
    ''' </summary>
    Public Shadows Function ShowDialog(ByRef strSectionName As String, ByRef tblPicturesDataTable As DataTable)

        ' Called first, so the default captions and loaded values set below are what the user
        ' sees.
        ClearFormControls(Me)

        ' Placeholder captions: a slot with no matching row keeps its "Picture N Caption" text. A
        ' matching row overwrites it with its PicCaption, even when that caption is empty.
        txtCaptionPic1.Text = "Picture 1 Caption"
        txtCaptionPic2.Text = "Picture 2 Caption"
        txtCaptionPic3.Text = "Picture 3 Caption"
        txtCaptionPic4.Text = "Picture 4 Caption"
        txtCaptionPic5.Text = "Picture 5 Caption"
        txtCaptionPic6.Text = "Picture 6 Caption"
        txtCaptionPic7.Text = "Picture 7 Caption"
        txtCaptionPic8.Text = "Picture 8 Caption"
        txtCaptionPic9.Text = "Picture 9 Caption"
        txtCaptionPic10.Text = "Picture 10 Caption"

        ' Stored before the form is shown because Load reads it for the heading. Neither ByRef
        ' parameter is assigned in this method, so the caller's variables are not changed.
        txtSectionName = strSectionName

        Dim i As Integer
        Dim PicID As String

        ' Rows are scanned in table order. Each row whose Section equals the stored name and whose
        ' PicID text is "1" to "10" writes its PicPath and PicCaption into that slot. If two
        ' matching rows share a PicID, the later row wins. An empty table skips the loop and
        ' leaves every slot at its default.
        If tblPicturesDataTable.Rows.Count > 0 Then
            ' The counter runs from 1 to Count and indexes with i - 1, so a table of 3 rows reads
            ' rows 0, 1 and 2.
            For i = 1 To tblPicturesDataTable.Rows.Count

                ' Item returns Object, so this is a late-bound equality test between the stored
                ' value and the section name.
                If tblPicturesDataTable.Rows(i - 1).Item("Section") = txtSectionName Then

                    ' ToString lets a numeric PicID column match as well: an Integer 7 becomes "7"
                    ' and selects slot 7.
                    PicID = tblPicturesDataTable.Rows(i - 1).Item("PicID").ToString

                    ' PicID is compared as text, so a value such as "07", "0" or "11" falls
                    ' through every branch and that row is ignored.
                    If PicID = "1" Then
                        txtPic1.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic1.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "2" Then
                        txtPic2.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic2.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "3" Then
                        txtPic3.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic3.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "4" Then
                        txtPic4.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic4.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "5" Then
                        txtPic5.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic5.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "6" Then
                        txtPic6.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic6.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "7" Then
                        txtPic7.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic7.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "8" Then
                        txtPic8.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic8.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "9" Then
                        txtPic9.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic9.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    ElseIf PicID = "10" Then
                        txtPic10.Text = tblPicturesDataTable.Rows(i - 1).Item("PicPath").ToString
                        txtCaptionPic10.Text = tblPicturesDataTable.Rows(i - 1).Item("PicCaption").ToString
                    End If
                End If
            Next
        End If

        Me.Cursor = Cursors.Default

        ' Blocks until the form closes and returns the DialogResult set by btnSave_Click or
        ' btnCancel_Click. The function declares no return type, so the caller receives that value
        ' typed as Object.
        Return MyBase.ShowDialog()

    End Function

    ''' <summary>
    ''' Runs on each way of closing (Save, Cancel or the title bar) and disposes both preview boxes
    ''' as the form goes.
    ''' </summary>
    Private Sub frmInspectionPictures_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Safely Close form
        picPreview1.Dispose()
        picPreview2.Dispose()
    End Sub

#End Region


#Region "Data Entry Validation"

    ''' <summary>
    ''' When validation fails the form stays open with the user's entries intact, so the bad path
    ''' can be corrected; only a valid form is given OK and closed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The wait cursor covers the file checks in ValidateForm and is put back on both outcomes,
        ' after the message boxes that a failure shows.
        Me.Cursor = Cursors.WaitCursor

        If ValidateForm() Then
            ' Setting DialogResult on a modal form already ends the dialog; Close follows and
            ' raises FormClosing, which disposes the preview boxes.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' An explicit Cancel is what ShowDialog returns here, whatever the slots now hold.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the paths of slots 1 to 5. Any non-blank path whose file does not exist fails, and
    ''' blank slots pass. Each slot is checked on its own, so one call can show several messages,
    ''' and focus ends on the Browse button of the last failing slot. Example: slot 2 names a
    ''' missing file and slot 4 names a deleted one. Two messages appear, focus lands on
    ''' btnBrowsePic4, and the result is False. The function declares no return type, so the Boolean
    ''' reaches btnSave_Click as Object.
    ''' </summary>
    Private Function ValidateForm()

        ' Starts True and is only ever set to False, so a single failing slot rejects the whole
        ' form.
        Dim bValid As Boolean = True

        If Not IsBlank(txtPic1.Text) Then
            ' File.Exists also returns False for a directory path, an invalid path or a file the
            ' process may not query, so such entries get the same "does not exist" message.
            If Not IO.File.Exists(txtPic1.Text) Then
                MsgBox("The file path for Picture #1 is not valid. The file does not exist.", MsgBoxStyle.Critical, "Picture #1")
                ' Focus goes to the Browse button rather than the path box, leading the user to
                ' pick a replacement file.
                btnBrowsePic1.Focus()
                bValid = False
            End If
        End If

        If Not IsBlank(txtPic2.Text) Then
            If Not IO.File.Exists(txtPic2.Text) Then
                MsgBox("The file path for Picture #2 is not valid. The file does not exist.", MsgBoxStyle.Critical, "Picture #2")
                btnBrowsePic2.Focus()
                bValid = False
            End If
        End If

        If Not IsBlank(txtPic3.Text) Then
            If Not IO.File.Exists(txtPic3.Text) Then
                MsgBox("The file path for Picture #3 is not valid. The file does not exist.", MsgBoxStyle.Critical, "Picture #3")
                btnBrowsePic3.Focus()
                bValid = False
            End If
        End If

        If Not IsBlank(txtPic4.Text) Then
            If Not IO.File.Exists(txtPic4.Text) Then
                MsgBox("The file path for Picture #4 is not valid. The file does not exist.", MsgBoxStyle.Critical, "Picture #4")
                btnBrowsePic4.Focus()
                bValid = False
            End If
        End If

        If Not IsBlank(txtPic5.Text) Then
            If Not IO.File.Exists(txtPic5.Text) Then
                MsgBox("The file path for Picture #5 is not valid. The file does not exist.", MsgBoxStyle.Critical, "Picture #5")
                btnBrowsePic5.Focus()
                bValid = False
            End If
        End If

        ' Reached after all five checks, so every failing slot has already shown its message.
        Return bValid

    End Function


#End Region


#Region "Clear Picture Object 1 Methods"

    ''' <summary>
    ''' Clears slot 1 and closes the gap by moving each later filled slot up one place, path and
    ''' caption together. Example: slots 1 to 4 hold A, B, C and D. Clearing slot 1 leaves B, C and
    ''' D in slots 1 to 3, with slot 4 empty. Each step moves slot k+1 into slot k, which the step
    ''' before has just emptied, so the steps must run in ascending order.
    ''' </summary>
    Private Sub btnClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click

        ' For an empty slot nothing is asked and no slot changes; only the preview reset at the
        ' end of the handler runs. Answering No likewise leaves every slot as it was.
        If txtPic1.Text <> String.Empty Then
            If MsgBox("Clear picture number 1?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                ' Emptying slot 1 first makes it the free target for the move from slot 2 just
                ' below.
                txtPic1.Text = String.Empty
                txtCaptionPic1.Text = String.Empty

                ' A step is skipped when its source slot has no path. With Browse filling slots in
                ' order, the first empty source ends the filled run, so each later step finds an
                ' empty source too.
                If txtPic2.Text <> String.Empty Then
                    txtPic1.Text = txtPic2.Text
                    txtCaptionPic1.Text = txtCaptionPic2.Text
                    txtPic2.Text = String.Empty
                    txtCaptionPic2.Text = String.Empty
                End If

                ' Slot 2 was emptied by the step above whenever it moved up, so slot 3 can take
                ' its place without overwriting anything.
                If txtPic3.Text <> String.Empty Then
                    txtPic2.Text = txtPic3.Text
                    txtCaptionPic2.Text = txtCaptionPic3.Text
                    txtPic3.Text = String.Empty
                    txtCaptionPic3.Text = String.Empty
                End If

                If txtPic4.Text <> String.Empty Then
                    txtPic3.Text = txtPic4.Text
                    txtCaptionPic3.Text = txtCaptionPic4.Text
                    txtPic4.Text = String.Empty
                    txtCaptionPic4.Text = String.Empty
                End If

                If txtPic5.Text <> String.Empty Then
                    txtPic4.Text = txtPic5.Text
                    txtCaptionPic4.Text = txtCaptionPic5.Text
                    txtPic5.Text = String.Empty
                    txtCaptionPic5.Text = String.Empty
                End If

                If txtPic6.Text <> String.Empty Then
                    txtPic5.Text = txtPic6.Text
                    txtCaptionPic5.Text = txtCaptionPic6.Text
                    txtPic6.Text = String.Empty
                    txtCaptionPic6.Text = String.Empty
                End If

                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                ' Last step of the chain. Slot 10 has no successor, so after a shift it is always
                ' left empty.
                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                ' Each caption box is enabled exactly when its caption text is not empty, and the
                ' path text is not consulted. A slot emptied by the shift gets an empty caption
                ' and is disabled, so its caption cannot be typed until Browse fills it again.
                If txtCaptionPic1.Text = String.Empty Then
                    txtCaptionPic1.Enabled = False
                Else
                    txtCaptionPic1.Enabled = True
                End If

                If txtCaptionPic2.Text = String.Empty Then
                    txtCaptionPic2.Enabled = False
                Else
                    txtCaptionPic2.Enabled = True
                End If

                If txtCaptionPic3.Text = String.Empty Then
                    txtCaptionPic3.Enabled = False
                Else
                    txtCaptionPic3.Enabled = True
                End If

                If txtCaptionPic4.Text = String.Empty Then
                    txtCaptionPic4.Enabled = False
                Else
                    txtCaptionPic4.Enabled = True
                End If

                If txtCaptionPic5.Text = String.Empty Then
                    txtCaptionPic5.Enabled = False
                Else
                    txtCaptionPic5.Enabled = True
                End If

                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If


            End If
        End If

        ' Runs on every click, including an empty slot or a No answer. Both previews lose their
        ' image and label text, because after a shift a displayed image could carry the label of a
        ' slot that now holds a different picture.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        ' Clears the second box too, because the chain starting at slot 1 can move pictures of
        ' page two onto page one.
        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty


    End Sub

    ''' <summary>
    ''' Same shift as btnClear1_Click, starting at slot 2; slot 1 is never touched. Example: slots 1
    ''' to 3 hold A, B and C. Clearing slot 2 leaves A and C in slots 1 and 2, with slot 3 empty.
    ''' </summary>
    Private Sub btnClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear2.Click

        ' An empty slot 2 skips the confirmation and the shift; only the preview reset below runs.
        If txtPic2.Text <> String.Empty Then
            If MsgBox("Clear picture number 2?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                ' Emptying slot 2 first lets slot 3 move into it in the next step.
                txtPic2.Text = String.Empty
                txtCaptionPic2.Text = String.Empty

                ' As in btnClear1_Click, each step moves one slot up into the slot emptied just
                ' before, so the order of these blocks must stay ascending.
                If txtPic3.Text <> String.Empty Then
                    txtPic2.Text = txtPic3.Text
                    txtCaptionPic2.Text = txtCaptionPic3.Text
                    txtPic3.Text = String.Empty
                    txtCaptionPic3.Text = String.Empty
                End If

                If txtPic4.Text <> String.Empty Then
                    txtPic3.Text = txtPic4.Text
                    txtCaptionPic3.Text = txtCaptionPic4.Text
                    txtPic4.Text = String.Empty
                    txtCaptionPic4.Text = String.Empty
                End If

                If txtPic5.Text <> String.Empty Then
                    txtPic4.Text = txtPic5.Text
                    txtCaptionPic4.Text = txtCaptionPic5.Text
                    txtPic5.Text = String.Empty
                    txtCaptionPic5.Text = String.Empty
                End If

                If txtPic6.Text <> String.Empty Then
                    txtPic5.Text = txtPic6.Text
                    txtCaptionPic5.Text = txtCaptionPic6.Text
                    txtPic6.Text = String.Empty
                    txtCaptionPic6.Text = String.Empty
                End If

                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                ' Slot 10 moves up last, so after any shift from slot 2 onward slot 10 ends empty.
                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                ' The enable rule runs only for slots 2 to 10, the slots this handler can change;
                ' slot 1's caption box keeps its state.
                If txtCaptionPic2.Text = String.Empty Then
                    txtCaptionPic2.Enabled = False
                Else
                    txtCaptionPic2.Enabled = True
                End If

                If txtCaptionPic3.Text = String.Empty Then
                    txtCaptionPic3.Enabled = False
                Else
                    txtCaptionPic3.Enabled = True
                End If

                If txtCaptionPic4.Text = String.Empty Then
                    txtCaptionPic4.Enabled = False
                Else
                    txtCaptionPic4.Enabled = True
                End If

                If txtCaptionPic5.Text = String.Empty Then
                    txtCaptionPic5.Enabled = False
                Else
                    txtCaptionPic5.Enabled = True
                End If

                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If


            End If
        End If

        ' The previews are cleared whether or not a slot was removed, matching the other Clear
        ' handlers.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty


    End Sub

    ''' <summary>
    ''' Clears slot 3 and moves slots 4 to 10 up one place. Example: with five filled slots holding
    ''' A to E, the result is A, B, D and E in slots 1 to 4, with slot 5 empty.
    ''' </summary>
    Private Sub btnClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear3.Click

        ' Slots 1 and 2 are outside the shift and keep their pictures and caption states.
        If txtPic3.Text <> String.Empty Then
            If MsgBox("Clear picture number 3?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic3.Text = String.Empty
                txtCaptionPic3.Text = String.Empty

                ' Slot 4 moves into slot 3, emptied just above, and is itself left empty for slot
                ' 5 to fill.
                If txtPic4.Text <> String.Empty Then
                    txtPic3.Text = txtPic4.Text
                    txtCaptionPic3.Text = txtCaptionPic4.Text
                    txtPic4.Text = String.Empty
                    txtCaptionPic4.Text = String.Empty
                End If

                If txtPic5.Text <> String.Empty Then
                    txtPic4.Text = txtPic5.Text
                    txtCaptionPic4.Text = txtCaptionPic5.Text
                    txtPic5.Text = String.Empty
                    txtCaptionPic5.Text = String.Empty
                End If

                If txtPic6.Text <> String.Empty Then
                    txtPic5.Text = txtPic6.Text
                    txtCaptionPic5.Text = txtCaptionPic6.Text
                    txtPic6.Text = String.Empty
                    txtCaptionPic6.Text = String.Empty
                End If

                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                ' Same caption rule as the other Clear handlers, applied from slot 3 downward.
                If txtCaptionPic3.Text = String.Empty Then
                    txtCaptionPic3.Enabled = False
                Else
                    txtCaptionPic3.Enabled = True
                End If

                If txtCaptionPic4.Text = String.Empty Then
                    txtCaptionPic4.Enabled = False
                Else
                    txtCaptionPic4.Enabled = True
                End If

                If txtCaptionPic5.Text = String.Empty Then
                    txtCaptionPic5.Enabled = False
                Else
                    txtCaptionPic5.Enabled = True
                End If

                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        ' Both preview boxes are reset on every click.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Clears slot 4 and moves slots 5 to 10 up. The shift runs across the page boundary, so slot
    ''' 6's picture on page two can end up in slot 5 on page one.
    ''' </summary>
    Private Sub btnClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear4.Click

        If txtPic4.Text <> String.Empty Then
            If MsgBox("Clear picture number 4?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic4.Text = String.Empty
                txtCaptionPic4.Text = String.Empty

                ' First move of the chain: slot 5 into the slot 4 just emptied.
                If txtPic5.Text <> String.Empty Then
                    txtPic4.Text = txtPic5.Text
                    txtCaptionPic4.Text = txtCaptionPic5.Text
                    txtPic5.Text = String.Empty
                    txtCaptionPic5.Text = String.Empty
                End If

                If txtPic6.Text <> String.Empty Then
                    txtPic5.Text = txtPic6.Text
                    txtCaptionPic5.Text = txtCaptionPic6.Text
                    txtPic6.Text = String.Empty
                    txtCaptionPic6.Text = String.Empty
                End If

                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If


                ' Caption boxes 4 to 10 follow the non-empty-caption rule; boxes 1 to 3 are left
                ' as they were.
                If txtCaptionPic4.Text = String.Empty Then
                    txtCaptionPic4.Enabled = False
                Else
                    txtCaptionPic4.Enabled = True
                End If

                If txtCaptionPic5.Text = String.Empty Then
                    txtCaptionPic5.Enabled = False
                Else
                    txtCaptionPic5.Enabled = True
                End If

                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        ' Both previews are reset because either page's slots may have moved.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Clears slot 5. The first move brings slot 6 from page two into slot 5 on page one, so the
    ''' ten slots behave as one ordered list. Example: slots 5 to 7 hold E, F and G. After clearing,
    ''' slot 5 holds F, slot 6 holds G and slot 7 is empty.
    ''' </summary>
    Private Sub btnClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear5.Click

        If txtPic5.Text <> String.Empty Then
            If MsgBox("Clear picture number 5?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic5.Text = String.Empty
                txtCaptionPic5.Text = String.Empty


                ' This step crosses from page two to page one. The picture moves only in the text
                ' boxes; any preview is wiped at the end of the handler.
                If txtPic6.Text <> String.Empty Then
                    txtPic5.Text = txtPic6.Text
                    txtCaptionPic5.Text = txtCaptionPic6.Text
                    txtPic6.Text = String.Empty
                    txtCaptionPic6.Text = String.Empty
                End If

                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                ' Enable state is recomputed for slot 5 and every slot after it, the only slots
                ' this shift can change.
                If txtCaptionPic5.Text = String.Empty Then
                    txtCaptionPic5.Enabled = False
                Else
                    txtCaptionPic5.Enabled = True
                End If

                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        ' Same preview reset as the other Clear handlers; it runs for an empty slot and for a No
        ' answer as well.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty


    End Sub

#End Region

#Region "Image Preview 1 Button Click"

    ''' <summary>
    ''' Previews slot 1 in picPreview1, the box that slots 1 to 5 share, so the label records which
    ''' slot is on screen. An empty path prompts the user. A path to a file that no longer exists
    ''' does nothing, with no message and no change to the preview.
    ''' </summary>
    Private Sub btnShowPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic1.Click

        If txtPic1.Text <> String.Empty Then

            ' The file check comes before ShowImagePreview1, which opens the file directly and
            ' needs it to exist.
            If IO.File.Exists(txtPic1.Text) Then
                ShowImagePreview1(txtPic1.Text)
                ' StretchImage scales the bitmap to the box's size without keeping its aspect
                ' ratio.
                picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview1.Visible = True
                lblPicPreview1.Text = "Picture #1"
                lblPicPreview1.Visible = True
            End If

        Else
            ' Tells the user to browse, then puts the cursor in the empty path box.
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #1")
            txtPic1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as btnShowPic1_Click for slot 2; it replaces whatever picPreview1 was showing.
    ''' </summary>
    Private Sub btnShowPic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic2.Click

        If txtPic2.Text <> String.Empty Then

            If IO.File.Exists(txtPic2.Text) Then
                ShowImagePreview1(txtPic2.Text)
                picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview1.Visible = True
                lblPicPreview1.Text = "Picture #2"
                lblPicPreview1.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #2")
            txtPic2.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 3 preview, sharing picPreview1 with slots 1 to 5.
    ''' </summary>
    Private Sub btnShowPic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic3.Click

        If txtPic3.Text <> String.Empty Then

            If IO.File.Exists(txtPic3.Text) Then
                ShowImagePreview1(txtPic3.Text)
                picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview1.Visible = True
                lblPicPreview1.Text = "Picture #3"
                lblPicPreview1.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #3")
            txtPic3.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 4 preview, sharing picPreview1 with slots 1 to 5.
    ''' </summary>
    Private Sub btnShowPic4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic4.Click

        If txtPic4.Text <> String.Empty Then

            If IO.File.Exists(txtPic4.Text) Then
                ShowImagePreview1(txtPic4.Text)
                picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview1.Visible = True
                lblPicPreview1.Text = "Picture #4"
                lblPicPreview1.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #4")
            txtPic4.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 5 preview, the last slot that uses picPreview1.
    ''' </summary>
    Private Sub btnShowPic5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic5.Click

        If txtPic5.Text <> String.Empty Then

            If IO.File.Exists(txtPic5.Text) Then
                ShowImagePreview1(txtPic5.Text)
                picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview1.Visible = True
                lblPicPreview1.Text = "Picture #5"
                lblPicPreview1.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #5")
            txtPic5.Select()
        End If

    End Sub

#End Region

#Region "Image Preview 2 Button Click"

    ''' <summary>
    ''' Slots 6 to 10 preview in picPreview2 through ShowImagePreview2, so one slot from each page
    ''' can be on screen at once. A missing file is again ignored without a message.
    ''' </summary>
    Private Sub btnShowPic6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic6.Click

        If txtPic6.Text <> String.Empty Then

            If IO.File.Exists(txtPic6.Text) Then
                ' Loads into the second preview box. Its label is made visible only here and in
                ' the page-two Browse handlers.
                ShowImagePreview2(txtPic6.Text)
                picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview2.Visible = True
                lblPicPreview2.Text = "Picture #6"
                lblPicPreview2.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #6")
            txtPic6.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 7 preview, in picPreview2.
    ''' </summary>
    Private Sub btnShowPic7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic7.Click

        If txtPic7.Text <> String.Empty Then

            If IO.File.Exists(txtPic7.Text) Then
                ShowImagePreview2(txtPic7.Text)
                picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview2.Visible = True
                lblPicPreview2.Text = "Picture #7"
                lblPicPreview2.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #7")
            txtPic7.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 8 preview, in picPreview2.
    ''' </summary>
    Private Sub btnShowPic8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic8.Click

        If txtPic8.Text <> String.Empty Then

            If IO.File.Exists(txtPic8.Text) Then
                ShowImagePreview2(txtPic8.Text)
                picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview2.Visible = True
                lblPicPreview2.Text = "Picture #8"
                lblPicPreview2.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #8")
            txtPic8.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 9 preview, in picPreview2.
    ''' </summary>
    Private Sub btnShowPic9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic9.Click

        If txtPic9.Text <> String.Empty Then

            If IO.File.Exists(txtPic9.Text) Then
                ShowImagePreview2(txtPic9.Text)
                picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview2.Visible = True
                lblPicPreview2.Text = "Picture #9"
                lblPicPreview2.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #9")
            txtPic9.Select()
        End If

    End Sub

    ''' <summary>
    ''' Slot 10 preview, the last slot that uses picPreview2.
    ''' </summary>
    Private Sub btnShowPic10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPic10.Click

        If txtPic10.Text <> String.Empty Then

            If IO.File.Exists(txtPic10.Text) Then
                ShowImagePreview2(txtPic10.Text)
                picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                picPreview2.Visible = True
                lblPicPreview2.Text = "Picture #10"
                lblPicPreview2.Visible = True
            End If

        Else
            MsgBox("No picture selected. Use the Browse button to find/select a picture.", MsgBoxStyle.OkOnly, "Show Picture #10")
            txtPic10.Select()
        End If

    End Sub

#End Region

#Region "Show Picture Preview Methods"

    ''' <summary>
    ''' Returns to page one with the same arrow and heading settings that Load applies, so only one
    ''' direction arrow is offered at a time.
    ''' </summary>
    Private Sub picBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.Click

        UiTab1.SelectedTab = tabPictureTab1

        picBack.Visible = False
        picForward.Visible = True

        lblPictures.Text = "Pictures (1-5) for Section: " & txtSectionName

    End Sub

    ''' <summary>
    ''' Moves to page two (slots 6 to 10), hides the forward arrow and shows the back arrow.
    ''' </summary>
    Private Sub picForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picForward.Click

        UiTab1.SelectedTab = tabPictureTab2

        picBack.Visible = True
        picForward.Visible = False

        ' Uses the same stored section name as page one, so both headings name the same section.
        lblPictures.Text = "Pictures (6-10) for Section: " & txtSectionName

    End Sub

    ''' <summary>
    ''' Precondition: strFileName names an existing, readable image file. Opening or decoding can throw,
    ''' e.g. for a non-image file picked under "All Files", and that exception reaches the calling
    ''' click handler.
    ''' </summary>
    Private Sub ShowImagePreview1(ByVal strFileName As String)

        ' FileAccess.Read is enough to open read-only files. The image is copied into a bitmap of
        ' its own, because an image read from a stream needs that stream while it is shown.
        Using fs As New IO.FileStream(strFileName, IO.FileMode.Open, IO.FileAccess.Read)
            ' The stream closes at End Using right after the copy, so the file is not kept open
            ' while the preview shows it.
            picPreview1.Image = New Bitmap(Image.FromStream(fs))
        End Using

    End Sub

    ''' <summary>
    ''' Same as ShowImagePreview1 but fills picPreview2, the box for slots 6 to 10. The same
    ''' precondition applies: opening or decoding can throw into the calling click handler.
    ''' </summary>
    Private Sub ShowImagePreview2(ByVal strFileName As String)

        ' Read access plus the copy into a new Bitmap let the stream close at End Using and leave
        ' the file free.
        Using fs As New IO.FileStream(strFileName, IO.FileMode.Open, IO.FileAccess.Read)
            picPreview2.Image = New Bitmap(Image.FromStream(fs))
        End Using

    End Sub

#End Region


#Region "Browse Picture 1 Button Methods "
    ''' <summary>
    ''' Slot 1 can always be browsed. Every later slot's Browse handler first requires the slot
    ''' above to be filled.
    ''' </summary>
    Private Sub btnBrowsePic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic1.Click

        ' Each use starts in the current user's Pictures folder, whatever folder the shared dialog
        ' was left in.
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        ' The filter list begins with All Files, so a file Image cannot decode can be picked; the
        ' preview call below would then throw. Unlike the list used for slots 2 to 10, this one
        ' has no GIF entry.
        OpenFileDialog1.Filter = "All Files|*.*|Bitmap Files(*.bmp)|*.bmp|JPG Files (*.jpg)|*.jpg|PNG Files(*.png)|*.png"
        ' Clears the name left over from the previous use of the shared OpenFileDialog1, so a file
        ' cancelled or picked for another slot is not offered again.
        OpenFileDialog1.FileName = String.Empty

        ' Cancelling the dialog leaves the slot, its caption and the preview unchanged.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The chosen path is stored before any preview. ValidateForm and the Show and Clear
            ' handlers all work from this text.
            txtPic1.Text = OpenFileDialog1.FileName

            ' After OK the dialog supplies an existing file name, so both tests normally pass and
            ' the new picture is previewed at once.
            If txtPic1.Text <> String.Empty Then
                If IO.File.Exists(txtPic1.Text) Then
                    ShowImagePreview1(txtPic1.Text)
                    picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                    lblPicPreview1.Text = "Picture #1"
                    lblPicPreview1.Visible = True
                    picPreview1.Visible = True
                End If
            End If

            ' The caption box is enabled once a path is set, and the cursor moves into it to type
            ' the caption.
            txtCaptionPic1.Enabled = True
            txtCaptionPic1.Focus()

        End If


    End Sub
#End Region


#Region "Browse Picture 2-5 Button Methods"

    ''' <summary>
    ''' Refuses to fill slot 2 while slot 1 is empty, so Browse keeps the filled slots contiguous
    ''' from slot 1; the Clear handlers' one-place shift depends on that. Example: with only slot 1
    ''' filled, Browse on slot 3 finds slot 2 empty, shows the message and returns without opening
    ''' the dialog.
    ''' </summary>
    Private Sub btnBrowsePic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic2.Click

        ' Only the slot directly above is tested. The slots above it were themselves filled in
        ' order, so one check is enough.
        If txtPic1.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            ' Same dialog setup as slot 1, but with GIF added to the filter list.
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Overwrites any earlier path in slot 2. The caption already typed is kept.
                txtPic2.Text = OpenFileDialog1.FileName

                If txtPic2.Text <> String.Empty Then
                    If IO.File.Exists(txtPic2.Text) Then
                        ShowImagePreview1(txtPic2.Text)
                        picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview1.Text = "Picture #2"
                        lblPicPreview1.Visible = True
                        picPreview1.Visible = True
                    End If
                End If

                ' The caption box is enabled even if the preview was skipped, because the path is
                ' now set.
                txtCaptionPic2.Enabled = True
                txtCaptionPic2.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Slot 3 can be browsed only once slot 2 holds a path; otherwise it follows the slot 2
    ''' handler.
    ''' </summary>
    Private Sub btnBrowsePic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic3.Click

        ' An empty slot 2 blocks this slot with the same top-to-bottom message.
        If txtPic2.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic3.Text = OpenFileDialog1.FileName

                If txtPic3.Text <> String.Empty Then
                    If IO.File.Exists(txtPic3.Text) Then
                        ShowImagePreview1(txtPic3.Text)
                        picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview1.Text = "Picture #3"
                        lblPicPreview1.Visible = True
                        picPreview1.Visible = True
                    End If
                End If

                txtCaptionPic3.Enabled = True
                txtCaptionPic3.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Slot 4 can be browsed only once slot 3 holds a path; the preview goes to picPreview1.
    ''' </summary>
    Private Sub btnBrowsePic4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic4.Click

        If txtPic3.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic4.Text = OpenFileDialog1.FileName

                If txtPic4.Text <> String.Empty Then
                    If IO.File.Exists(txtPic4.Text) Then
                        ShowImagePreview1(txtPic4.Text)
                        picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview1.Text = "Picture #4"
                        lblPicPreview1.Visible = True
                        picPreview1.Visible = True
                    End If
                End If

                txtCaptionPic4.Enabled = True
                txtCaptionPic4.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Slot 5 can be browsed only once slot 4 holds a path; this is the last slot previewed in
    ''' picPreview1.
    ''' </summary>
    Private Sub btnBrowsePic5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic5.Click

        If txtPic4.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic5.Text = OpenFileDialog1.FileName

                If txtPic5.Text <> String.Empty Then
                    If IO.File.Exists(txtPic5.Text) Then
                        ShowImagePreview1(txtPic5.Text)
                        picPreview1.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview1.Text = "Picture #5"
                        lblPicPreview1.Visible = True
                        picPreview1.Visible = True
                    End If
                End If

                txtCaptionPic5.Enabled = True
                txtCaptionPic5.Focus()

            End If
        End If

    End Sub

#End Region

#Region "Browse Pictures 6-10 Button Methods"

    ''' <summary>
    ''' Slot 6 can be browsed only once slot 5 holds a path, so the order rule spans both pages;
    ''' from here on the preview goes to picPreview2.
    ''' </summary>
    Private Sub btnBrowsePic6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic6.Click
        ' The check looks at slot 5 on page one, so the user cannot start page two while page one
        ' has a gap.
        If txtPic5.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic6.Text = OpenFileDialog1.FileName

                If txtPic6.Text <> String.Empty Then
                    If IO.File.Exists(txtPic6.Text) Then
                        ' Page-two slots load into the second preview box, leaving any page-one
                        ' preview in place.
                        ShowImagePreview2(txtPic6.Text)
                        picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview2.Text = "Picture #6"
                        lblPicPreview2.Visible = True
                        picPreview2.Visible = True
                    End If
                End If

                ' Enables and focuses slot 6's caption box for the new picture.
                txtCaptionPic6.Enabled = True
                txtCaptionPic6.Focus()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Slot 7 can be browsed only once slot 6 holds a path; the preview goes to picPreview2.
    ''' </summary>
    Private Sub btnBrowsePic7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic7.Click
        If txtPic6.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic7.Text = OpenFileDialog1.FileName

                If txtPic7.Text <> String.Empty Then
                    If IO.File.Exists(txtPic7.Text) Then
                        ShowImagePreview2(txtPic7.Text)
                        picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview2.Text = "Picture #7"
                        lblPicPreview2.Visible = True
                        picPreview2.Visible = True
                    End If
                End If

                txtCaptionPic7.Enabled = True
                txtCaptionPic7.Focus()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Slot 8 can be browsed only once slot 7 holds a path; the preview goes to picPreview2.
    ''' </summary>
    Private Sub btnBrowsePic8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic8.Click

        If txtPic7.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic8.Text = OpenFileDialog1.FileName

                If txtPic8.Text <> String.Empty Then
                    If IO.File.Exists(txtPic8.Text) Then
                        ShowImagePreview2(txtPic8.Text)
                        picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview2.Text = "Picture #8"
                        lblPicPreview2.Visible = True
                        picPreview2.Visible = True
                    End If
                End If

                txtCaptionPic8.Enabled = True
                txtCaptionPic8.Focus()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Slot 9 can be browsed only once slot 8 holds a path; the preview goes to picPreview2.
    ''' </summary>
    Private Sub btnBrowsePic9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic9.Click

        If txtPic8.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic9.Text = OpenFileDialog1.FileName

                If txtPic9.Text <> String.Empty Then
                    If IO.File.Exists(txtPic9.Text) Then
                        ShowImagePreview2(txtPic9.Text)
                        picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview2.Text = "Picture #9"
                        lblPicPreview2.Visible = True
                        picPreview2.Visible = True
                    End If
                End If

                txtCaptionPic9.Enabled = True
                txtCaptionPic9.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Slot 10 can be browsed only once slot 9 holds a path, which means all ten slots are filled
    ''' after this succeeds.
    ''' </summary>
    Private Sub btnBrowsePic10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic10.Click
        ' An empty slot 9 blocks the last slot with the same message as the other Browse handlers.
        If txtPic9.Text = String.Empty Then
            MsgBox("Please load pictures from top to bottom.", MsgBoxStyle.Exclamation, "Picture")
            Exit Sub
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                txtPic10.Text = OpenFileDialog1.FileName

                If txtPic10.Text <> String.Empty Then
                    If IO.File.Exists(txtPic10.Text) Then
                        ShowImagePreview2(txtPic10.Text)
                        picPreview2.SizeMode = PictureBoxSizeMode.StretchImage
                        lblPicPreview2.Text = "Picture #10"
                        lblPicPreview2.Visible = True
                        picPreview2.Visible = True
                    End If
                End If

                txtCaptionPic10.Enabled = True
                txtCaptionPic10.Focus()

            End If

        End If

    End Sub

#End Region

#Region "Clear Picture Object 2 Methods"

    ''' <summary>
    ''' Clears slot 6 and moves slots 7 to 10 up one place; slots 1 to 5 are never touched. Example:
    ''' slots 6 to 8 hold F, G and H. After clearing, slots 6 and 7 hold G and H and slot 8 is
    ''' empty.
    ''' </summary>
    Private Sub btnClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear6.Click

        If txtPic6.Text <> String.Empty Then
            If MsgBox("Clear picture number 6?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic6.Text = String.Empty
                txtCaptionPic6.Text = String.Empty

                ' Slot 7 moves into the slot 6 just emptied, and is itself emptied for slot 8.
                If txtPic7.Text <> String.Empty Then
                    txtPic6.Text = txtPic7.Text
                    txtCaptionPic6.Text = txtCaptionPic7.Text
                    txtPic7.Text = String.Empty
                    txtCaptionPic7.Text = String.Empty
                End If

                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                ' Caption boxes 6 to 10 follow the non-empty-caption rule; page one's boxes are
                ' left as they were.
                If txtCaptionPic6.Text = String.Empty Then
                    txtCaptionPic6.Enabled = False
                Else
                    txtCaptionPic6.Enabled = True
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If
            End If
        End If

        ' Both previews are reset even though only page-two slots can change here.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    Private Sub btnClear7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear7.Click

        If txtPic7.Text <> String.Empty Then
            If MsgBox("Clear picture number 7?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic7.Text = String.Empty
                txtCaptionPic7.Text = String.Empty

                ' Same ascending chain as the other Clear handlers; reordering the steps would
                ' overwrite a slot before it has moved.
                If txtPic8.Text <> String.Empty Then
                    txtPic7.Text = txtPic8.Text
                    txtCaptionPic7.Text = txtCaptionPic8.Text
                    txtPic8.Text = String.Empty
                    txtCaptionPic8.Text = String.Empty
                End If

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                If txtCaptionPic7.Text = String.Empty Then
                    txtCaptionPic7.Enabled = False
                Else
                    txtCaptionPic7.Enabled = True
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Clears slot 8 and moves slots 9 and 10 up one place, then recomputes caption boxes 8 to 10.
    ''' </summary>
    Private Sub btnClear8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear8.Click

        If txtPic8.Text <> String.Empty Then
            If MsgBox("Clear picture number 8?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic8.Text = String.Empty
                txtCaptionPic8.Text = String.Empty

                If txtPic9.Text <> String.Empty Then
                    txtPic8.Text = txtPic9.Text
                    txtCaptionPic8.Text = txtCaptionPic9.Text
                    txtPic9.Text = String.Empty
                    txtCaptionPic9.Text = String.Empty
                End If

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                If txtCaptionPic8.Text = String.Empty Then
                    txtCaptionPic8.Enabled = False
                Else
                    txtCaptionPic8.Enabled = True
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Clears slot 9; only slot 10 can move up into it.
    ''' </summary>
    Private Sub btnClear9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear9.Click

        If txtPic9.Text <> String.Empty Then
            If MsgBox("Clear picture number 9?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic9.Text = String.Empty
                txtCaptionPic9.Text = String.Empty

                If txtPic10.Text <> String.Empty Then
                    txtPic9.Text = txtPic10.Text
                    txtCaptionPic9.Text = txtCaptionPic10.Text
                    txtPic10.Text = String.Empty
                    txtCaptionPic10.Text = String.Empty
                End If

                If txtCaptionPic9.Text = String.Empty Then
                    txtCaptionPic9.Enabled = False
                Else
                    txtCaptionPic9.Enabled = True
                End If

                If txtCaptionPic10.Text = String.Empty Then
                    txtCaptionPic10.Enabled = False
                Else
                    txtCaptionPic10.Enabled = True
                End If

            End If
        End If

        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Slot 10 is the last slot, so nothing shifts into it: clearing empties its path and caption
    ''' and disables its caption box directly.
    ''' </summary>
    Private Sub btnClear10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear10.Click

        If txtPic10.Text <> String.Empty Then
            If MsgBox("Clear picture number 10?  Are you sure?", MsgBoxStyle.YesNo, "Clear Picture") = MsgBoxResult.Yes Then

                txtPic10.Text = String.Empty
                txtCaptionPic10.Text = String.Empty
                ' Set directly rather than through the caption test, since the caption was just
                ' emptied.
                txtCaptionPic10.Enabled = False

            End If
        End If

        ' As in every Clear handler, both previews are reset even when the click changed no slot.
        picPreview1.Image = Nothing
        lblPicPreview1.Text = String.Empty

        picPreview2.Image = Nothing
        lblPicPreview2.Text = String.Empty

    End Sub

#End Region

End Class
