' Edits one of five rich-text documents (table of contents, disclaimer, introduction, summary
' notes, cover page), each read from the first row of its own OleDb table. ShowDialog picks the
' document by the string passed in, loads its RTF through the matching Get...Text method, and
' records FormMode. That Get method also sets bInsert from whether the table had any rows.
' btnSave_Click then uses FormMode and bInsert to choose an INSERT or an UPDATE of that table's
' column with the box's current RTF. The style buttons and the font and size combos restyle the
' current selection in place, and the form disposes itself when it closes, so each instance is
' shown only once.
Imports System.Drawing.Text
Imports System.Data.OleDb

Public Class frmDocumentControlEdit
    ''' <summary>
    ''' Set by ShowDialog to one of the five document keys and read by btnSave_Click. If ShowDialog
    ''' gets any other string, this stays empty, so Save matches no case, writes nothing and still
    ''' returns OK.
    ''' </summary>
    Private FormMode As String = String.Empty
    Private FontBold As New Font("Arial", 1)
    Private FontItalic As New Font("Arial", 2)
    Private FontUnderline As New Font("Arial", 4)
    ''' <summary>
    ''' True when the loaded table had no rows, so Save inserts a new row. False means Save updates
    ''' the existing column instead.
    ''' </summary>
    Private bInsert As Boolean
    ''' <summary>
    ''' Snapshot of the installed font families, taken when the form is constructed. GetFonts uses
    ''' it to fill the font combo.
    ''' </summary>
    Dim allFonts As New InstalledFontCollection()
    Dim fontFamilies As FontFamily() = allFonts.Families

    Private Sub frmDocumentControlEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '// populate combos
        GetFonts()
        GetPointSizes()
        ' Sized from the form as Resize does: under Mono the font scaling gives the dialog another
        ' client area, and a fixed size ran over the Save button.
        frmDocumentControlEdit_Resize(Me, e)
        ' Load runs inside MyBase.ShowDialog, after the Get...Text call has loaded the RTF, so the
        ' combos start at the font under the caret in the stored text.
        cboFonts.Text = txtEditText.SelectionFont.Name
        ' Size is a Single, so a fractional size such as 10.5 shows as text that matches none of
        ' the whole-number items that GetPointSizes adds.
        cboPointSizes.Text = txtEditText.SelectionFont.Size
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Declared Shadows rather than Overrides, so only callers holding an frmDocumentControlEdit
    ''' reference reach this version. Document is read but never assigned, despite being ByRef.
    ''' </summary>
    Public Shadows Function ShowDialog(ByRef Document As String) As DialogResult
        ' The box gets its window before the text is loaded: RTF loaded before that loses its
        ' formatting under Mono, or throws ("Item has already been added") as the window is made.
        txtEditText.Handle.ToInt64()
        If Document = "TOC" Then
            GetTableOfContentsText()
            FormMode = "TOC"
            Me.Text = "Edit - Table of Contents"
        ElseIf Document = "Disclaimer" Then
            GetDisclaimerText()
            FormMode = "Disclaimer"
            Me.Text = "Edit - Disclaimer"
        ElseIf Document = "Introduction" Then
            GetIntroductionText()
            FormMode = "Introduction"
            Me.Text = "Edit - Introduction"
        ElseIf Document = "Summary" Then
            GetSummaryNotesText()
            FormMode = "Summary"
            Me.Text = "Edit - Summary Notes"
        ElseIf Document = "CoverPage" Then
            GetCoverPageText()
            FormMode = "CoverPage"
            Me.Text = "Edit - Cover Page"
        End If

        ' Load, and with it the combo seeding and first sizing, runs inside this call.
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>
    ''' Keeps fixed margins around the box. For example, a 600 by 400 form gives a 570 by 315 box.
    ''' </summary>
    Private Sub frmDocumentControlEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        txtEditText.Width = Me.Width - 30
        txtEditText.Height = Me.Height - 85
    End Sub

    Private Sub frmDocumentControlEdit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        '// dispose of the form so that it cannot be re-opened
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Fill opens and closes its own connection and reads every row, but only the first row's TOC
    ''' column is shown. The four other Get methods follow the same pattern, each with its own table
    ''' and column.
    ''' </summary>
    Private Sub GetTableOfContentsText()
        '// get RTF text stored in the database

        Me.Cursor = Cursors.WaitCursor

        Dim commandText As String = "SELECT * FROM DocTOC"
        Dim myData1 As New OleDbDataAdapter(commandText, My.Settings.PIGData1ConnectionString)
        Dim myLocTable As New DataTable
        myData1.Fill(myLocTable)

        If myLocTable.Rows.Count = 0 Then
            '// insert the record when saving
            txtEditText.Rtf = String.Empty
            bInsert = True
        Else
            '// update the record when saving
            txtEditText.Rtf = myLocTable.Rows(0).Item("TOC").ToString
            bInsert = False
        End If

        txtEditText.Focus()
        txtEditText.Select()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pattern as GetTableOfContentsText, over DocDisclaimer and its Disclaimer column.
    ''' </summary>
    Private Sub GetDisclaimerText()
        '// get RTF text stored in the database

        Me.Cursor = Cursors.WaitCursor

        Dim commandText As String = "SELECT * FROM DocDisclaimer"
        Dim myData1 As New OleDbDataAdapter(commandText, My.Settings.PIGData1ConnectionString)
        Dim myLocTable As New DataTable
        myData1.Fill(myLocTable)

        If myLocTable.Rows.Count = 0 Then
            '// insert the record when saving
            txtEditText.Rtf = String.Empty
            bInsert = True
        Else
            '// update the record when saving
            txtEditText.Rtf = myLocTable.Rows(0).Item("Disclaimer").ToString
            bInsert = False
        End If

        txtEditText.Focus()
        txtEditText.Select()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pattern as GetTableOfContentsText, over DocIntroduction and its Introduction column.
    ''' </summary>
    Private Sub GetIntroductionText()
        '// get RTF text stored in the database

        Me.Cursor = Cursors.WaitCursor

        Dim commandText As String = "SELECT * FROM DocIntroduction"
        Dim myData1 As New OleDbDataAdapter(commandText, My.Settings.PIGData1ConnectionString)
        Dim myLocTable As New DataTable
        myData1.Fill(myLocTable)

        If myLocTable.Rows.Count = 0 Then
            '// insert the record when saving
            txtEditText.Rtf = String.Empty
            bInsert = True
        Else
            '// update the record when saving
            txtEditText.Rtf = myLocTable.Rows(0).Item("Introduction").ToString
            bInsert = False
        End If

        txtEditText.Focus()
        txtEditText.Select()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pattern as GetTableOfContentsText, over DocSummary and its SummaryNotes column. Note
    ''' that the key passed to ShowDialog is "Summary", not the column name.
    ''' </summary>
    Private Sub GetSummaryNotesText()
        '// get RTF text stored in the database

        Me.Cursor = Cursors.WaitCursor

        Dim commandText As String = "SELECT * FROM DocSummary"
        Dim myData1 As New OleDbDataAdapter(commandText, My.Settings.PIGData1ConnectionString)
        Dim myLocTable As New DataTable
        myData1.Fill(myLocTable)

        If myLocTable.Rows.Count = 0 Then
            '// insert the record when saving
            txtEditText.Rtf = String.Empty
            bInsert = True
        Else
            '// update the record when saving
            txtEditText.Rtf = myLocTable.Rows(0).Item("SummaryNotes").ToString
            bInsert = False
        End If

        txtEditText.Focus()
        txtEditText.Select()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pattern as GetTableOfContentsText, over DocCoverPage and its CoverPage column.
    ''' </summary>
    Private Sub GetCoverPageText()
        '// get RTF text stored in the database

        Me.Cursor = Cursors.WaitCursor

        Dim commandText As String = "SELECT * FROM DocCoverPage"
        Dim myData1 As New OleDbDataAdapter(commandText, My.Settings.PIGData1ConnectionString)
        Dim myLocTable As New DataTable
        myData1.Fill(myLocTable)

        If myLocTable.Rows.Count = 0 Then
            '// insert the record when saving
            txtEditText.Rtf = String.Empty
            bInsert = True
        Else
            '// update the record when saving
            txtEditText.Rtf = myLocTable.Rows(0).Item("CoverPage").ToString
            bInsert = False
        End If

        txtEditText.Focus()
        txtEditText.Select()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Nothing is written. Closing raises FormClosed, which disposes the form.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each case opens a connection, sends the box's RTF as a single parameter, and closes it. On
    ''' failure it shows two messages, restores the cursor and returns with the dialog still open,
    ''' so the user can edit the text and save again.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor

        Select Case FormMode
            Case "TOC"
                Try
                    Using conn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                        Dim cmd As New OleDb.OleDbCommand
                        If bInsert = True Then
                            ' OleDb binds ? placeholders by position, so the "@TOC" name given
                            ' below is only a label. The order of the Parameters.Add calls is what
                            ' matches values to placeholders.
                            cmd = New OleDb.OleDbCommand("INSERT INTO DocTOC(TOC) VALUES(?)", conn)
                        Else
                            ' With no WHERE clause, this sets the TOC column on every row of
                            ' DocTOC.
                            cmd = New OleDb.OleDbCommand("UPDATE [DocTOC] SET TOC=?", conn)
                        End If
                        ' LongVarWChar sends the RTF as long Unicode text.
                        cmd.Parameters.Add("@TOC", OleDbType.LongVarWChar).Value = txtEditText.Rtf
                        ' The connection opens only after the command is built, and Using closes
                        ' it even when ExecuteNonQuery throws.
                        conn.Open()
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End Using
                Catch excep As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Update of TOC failed with error: " & excep.Message, MsgBoxStyle.OkOnly, "Table of Contents")
                    MsgBox("This feature does not support certain functions of Word Processing software applications (i.e. bulleted lists). Please reformat the text to remove items such as these and then try again.", MsgBoxStyle.Critical, "Save")
                    Exit Sub
                End Try
            Case "Disclaimer"
                Try
                    Using conn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                        Dim cmd As New OleDb.OleDbCommand
                        If bInsert = True Then
                            cmd = New OleDb.OleDbCommand("INSERT INTO DocDisclaimer(Disclaimer) VALUES (?)", conn)
                        Else
                            cmd = New OleDb.OleDbCommand("UPDATE [DocDisclaimer] SET Disclaimer=?", conn)
                        End If
                        cmd.Parameters.Add("@Disclaimer", OleDbType.LongVarWChar).Value = txtEditText.Rtf
                        conn.Open()
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End Using
                Catch excep As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Update of Disclaimer failed with error: " & excep.Message, MsgBoxStyle.OkOnly, "Disclaimer")
                    MsgBox("This feature does not support certain functions of Word Processing software applications (i.e. bulleted lists). Please reformat the text to remove items such as these and then try again.", MsgBoxStyle.Critical, "Save")
                    Exit Sub
                End Try
            Case "Introduction"
                Try
                    Using conn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                        Dim cmd As New OleDb.OleDbCommand
                        If bInsert = True Then
                            cmd = New OleDb.OleDbCommand("INSERT INTO DocIntroduction(Introduction) VALUES (?)", conn)
                        Else
                            cmd = New OleDb.OleDbCommand("UPDATE [DocIntroduction] SET Introduction=?", conn)
                        End If
                        cmd.Parameters.Add("@Introduction", OleDbType.LongVarWChar).Value = txtEditText.Rtf
                        conn.Open()
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End Using
                Catch excep As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Update of Introduction failed with error: " & excep.Message, MsgBoxStyle.OkOnly, "Introduction")
                    MsgBox("This feature does not support certain functions of Word Processing software applications (i.e. bulleted lists). Please reformat the text to remove items such as these and then try again.", MsgBoxStyle.Critical, "Save")
                    Exit Sub
                End Try
            Case "Summary"
                Try
                    Using conn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                        Dim cmd As New OleDb.OleDbCommand
                        If bInsert = True Then
                            cmd = New OleDb.OleDbCommand("INSERT INTO DocSummary(SummaryNotes) VALUES (?)", conn)
                        Else
                            cmd = New OleDb.OleDbCommand("UPDATE [DocSummary] SET SummaryNotes=?", conn)
                        End If
                        cmd.Parameters.Add("@SummaryNotes", OleDbType.LongVarWChar).Value = txtEditText.Rtf
                        conn.Open()
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End Using
                Catch excep As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Update of Summary Notes failed with error: " & excep.Message, MsgBoxStyle.OkOnly, "Summary Notes")
                    MsgBox("This feature does not support certain functions of Word Processing software applications (i.e. bulleted lists). Please reformat the text to remove items such as these and then try again.", MsgBoxStyle.Critical, "Save")
                    Exit Sub
                End Try
            Case "CoverPage"
                Try
                    Using conn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                        Dim cmd As New OleDb.OleDbCommand
                        If bInsert = True Then
                            cmd = New OleDb.OleDbCommand("INSERT INTO DocCoverPage(CoverPage) VALUES (?)", conn)
                        Else
                            cmd = New OleDb.OleDbCommand("UPDATE [DocCoverPage] SET CoverPage=?", conn)
                        End If
                        cmd.Parameters.Add("@CoverPage", OleDbType.LongVarWChar).Value = txtEditText.Rtf
                        conn.Open()
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                        conn.Close()
                    End Using
                Catch excep As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Update of Cover Page failed with error: " & excep.Message, MsgBoxStyle.OkOnly, "Cover Page")
                    MsgBox("This feature does not support certain functions of Word Processing software applications (i.e. bulleted lists). Please reformat the text to remove items such as these and then try again.", MsgBoxStyle.Critical, "Save")
                    Exit Sub
                End Try
        End Select

        ' Reached only after a successful write, or when FormMode matched no case.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        ' ChangeSelectionStyle flips the bit rather than setting it, so a second click on the same
        ' text removes the style again.
        ChangeSelectionStyle(FontStyle.Bold)
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        ChangeSelectionStyle(FontStyle.Italic)
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        ChangeSelectionStyle(FontStyle.Underline)
    End Sub

    Private Sub btnRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRed.Click
        ' SelectionColor colours the whole selection at once. With nothing selected, it sets the
        ' colour for text typed at the caret.
        Dim start As Integer = txtEditText.SelectionStart
        Dim length As Integer = txtEditText.SelectionLength
        txtEditText.SelectionColor = Drawing.Color.Red
        ' Reselects the saved range and refocuses the box, which the button click took focus away
        ' from, so the user still sees the same selection.
        txtEditText.Select(start, length)
        txtEditText.Focus()
    End Sub

    Private Sub btnBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlack.Click
        Dim start As Integer = txtEditText.SelectionStart
        Dim length As Integer = txtEditText.SelectionLength
        txtEditText.SelectionColor = Drawing.Color.Black
        txtEditText.Select(start, length)
        txtEditText.Focus()
    End Sub

    ''' <summary>
    ''' Walks the selection one character at a time so that each character keeps its own face and
    ''' size while only the given style bit changes. For example, selecting "ab" where only "a" is
    ''' bold and clicking Bold leaves "a" regular and "b" bold. An empty selection skips the loop
    ''' and changes nothing.
    ''' </summary>
    Private Sub ChangeSelectionStyle(ByVal style As FontStyle)
        Dim start As Integer = txtEditText.SelectionStart
        Dim length As Integer = txtEditText.SelectionLength
        For i As Integer = 0 To length - 1
            ' A single character has one font, so SelectionFont is set here even when the full
            ' selection mixes fonts.
            txtEditText.Select(start + i, 1)
            txtEditText.SelectionFont = New Font(txtEditText.SelectionFont, txtEditText.SelectionFont.Style Xor style)
        Next
        ' Restores the user's original selection after the per-character walk moved it.
        txtEditText.Select(start, length)
        txtEditText.Focus()
    End Sub

    Private Sub GetFonts()
        For Each family As FontFamily In fontFamilies
            ' Sorted keeps the list alphabetical as names are added.
            cboFonts.Items.Add(family.Name)
            cboFonts.Sorted = True
        Next
    End Sub

    Private Sub GetPointSizes()
        Dim n As Integer = 0
        ' Adds the Integer sizes 8 through 24 inclusive, which is 17 items.
        For n = 8 To 24
            cboPointSizes.Items.Add(n)
        Next
    End Sub

    Private Sub cboFonts_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFonts.SelectedItemChanged

        Dim start As Integer = txtEditText.SelectionStart
        Dim length As Integer = txtEditText.SelectionLength
        ' SelectionFont is Nothing when the selection spans more than one font. The box's base
        ' font then supplies the size and style that get carried over.
        If txtEditText.SelectionFont Is Nothing Then
            txtEditText.SelectionFont = txtEditText.Font
        End If
        ' The whole selection gets one font here. CInt rounds the size to even, so 10.5 becomes 10
        ' and 11.5 becomes 12.
        txtEditText.SelectionFont = New Font(cboFonts.SelectedItem.Text, CInt(txtEditText.SelectionFont.Size), txtEditText.SelectionFont.Style)
        txtEditText.Focus()
        txtEditText.Select()
        ' Restores the selection saved at the top, since Select() with no arguments selects all
        ' the text.
        txtEditText.Select(start, length)

    End Sub

    Private Sub cboPointSizes_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPointSizes.SelectedItemChanged

        Dim start As Integer = txtEditText.SelectionStart
        Dim length As Integer = txtEditText.SelectionLength
        Dim newFontOriginal As Font
        If txtEditText.SelectionFont Is Nothing Then
            txtEditText.SelectionFont = txtEditText.Font
        End If
        ' Only the name and style of this font are used below. CInt on text in the size combo that
        ' isn't numeric throws InvalidCastException.
        newFontOriginal = New Font(cboFonts.Text, CInt(cboPointSizes.Text), txtEditText.SelectionFont.Style)
        ' The size comes from the newly selected item rather than from cboPointSizes.Text, and the
        ' name comes from whatever cboFonts currently shows.
        txtEditText.SelectionFont = New Font(newFontOriginal.Name, CInt(cboPointSizes.SelectedItem.Text), newFontOriginal.Style)
        txtEditText.Focus()
        txtEditText.Select()
        txtEditText.Select(start, length)

    End Sub

End Class
