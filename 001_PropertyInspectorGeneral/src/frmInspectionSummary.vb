' Lets the user edit the rich-text summary notes of an inspection and format them with font, size,
' style and colour controls. On load, the font combo is filled from the installed font families
' and the size combo with 8 to 24, and the editor is sized. The RTF is then read from the
' database: the first DocSummary row when frmMain.g_NewInspection is True, otherwise the
' InspSummary row matching the selected client and address. bInsert records whether a row was
' found. The style and colour buttons and both combos act on the current selection and restore it
' afterwards.
Imports System
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Windows
Imports System.Drawing.Printing
Imports System.Drawing.Text.FontCollection
Imports System.Drawing.Font
Imports System.Drawing.FontFamily

Public Class frmInspectionSummary
    Dim FontBold As Font = New Font("Arial", 1)
    Dim FontItalic As Font = New Font("Arial", 2)
    Dim FontUnderline As Font = New Font("Arial", 4)
    ''' <summary>
    ''' Set by GetSummaryNotesText: True when no stored row was found and the editor was cleared,
    ''' False when text was loaded.
    ''' </summary>
    Dim bInsert As Boolean
    Dim allFonts As New Drawing.Text.InstalledFontCollection
    ''' <summary>
    ''' Snapshot of the installed font families, taken when the form is constructed and read by
    ''' GetFonts.
    ''' </summary>
    Dim fontFamilies() As FontFamily = allFonts.Families
    Private Sub frmInspectionSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combos are filled before GetSummaryNotesText, which writes the loaded text's font
        ' name and size back into them.
        Call GetFonts()
        Call GetPointSizes()

        Me.txtEditText.Width = 744
        Me.txtEditText.Height = 422
        Call GetSummaryNotesText()
        Me.txtEditText.Focus()
        Me.txtEditText.Select()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmInspectionSummary_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps fixed margins, so an 800 by 600 form gives a 770 by 515 editor.
        Me.txtEditText.Width = Me.Width - 30
        Me.txtEditText.Height = Me.Height - 85
    End Sub

    Private Sub frmInspectionSummary_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub
    Private Sub GetSummaryNotesText()
        Me.Cursor = Cursors.WaitCursor


        If frmMain.g_NewInspection = True Then
            ' This query has no filter, so only the first row returned is used.
            Dim sSQL As String = "SELECT * FROM DocSummary"
            Dim da As New OleDbDataAdapter(sSQL, My.Settings.PIGData1ConnectionString)
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then
                Me.txtEditText.Rtf = String.Empty
                bInsert = True
            Else
                Me.txtEditText.Rtf = dt.Rows(0).Item("SummaryNotes").ToString
                bInsert = False
            End If
        Else

            ' OleDb binds ? placeholders by position, so the parameters below must be added in
            ' this order; their @ names are not used for matching.
            Dim sSQL As String = "SELECT * FROM InspSummary WHERE ClientID=? and Address1=?"
            Dim da As New OleDbDataAdapter(sSQL, My.Settings.PIGData1ConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@ClientID", frmMain.g_SelectedClientID)
            ' Appending "" turns a Nothing address into an empty string, so the parameter always
            ' has a value.
            da.SelectCommand.Parameters.AddWithValue("@Address1", frmMain.g_OpenInspectionAddress & "")

            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then
                Me.txtEditText.Rtf = String.Empty
                bInsert = True
            Else
                Me.txtEditText.Rtf = dt.Rows(0).Item("Summary").ToString
                bInsert = False
            End If
        End If

        ' Shows the font at the caret after loading, so the combos match the text.
        cboFonts.Text = txtEditText.SelectionFont.Name
        cboPointSizes.Text = txtEditText.SelectionFont.Size
        Me.txtEditText.Focus()
        Me.txtEditText.Select()

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        ChangeSelectionStyle(FontStyle.Bold)
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        ChangeSelectionStyle(FontStyle.Italic)
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        ChangeSelectionStyle(FontStyle.Underline)
    End Sub

    Private Sub btnRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRed.Click
        Dim startPos As Int32 = txtEditText.SelectionStart
        Dim selectionLength As Int32 = txtEditText.SelectionLength

        ' Colour is applied to the whole selection at once, then the original range is reselected
        ' before focus returns.
        txtEditText.SelectionColor = Color.Red
        txtEditText.Select(startPos, selectionLength)
        txtEditText.Focus()
    End Sub

    Private Sub btnBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlack.Click
        Dim startPos As Int32 = txtEditText.SelectionStart
        Dim selectionLength As Int32 = txtEditText.SelectionLength

        txtEditText.SelectionColor = Color.Black
        txtEditText.Select(startPos, selectionLength)
        txtEditText.Focus()
    End Sub


    Private Sub ChangeSelectionStyle(ByVal style As FontStyle)
        Dim startPos As Int32 = txtEditText.SelectionStart
        Dim selectionLength As Int32 = txtEditText.SelectionLength

        ' Works one character at a time because SelectionFont is Nothing over a range of mixed
        ' fonts. Xor flips only the requested style bit and keeps the rest, so a bold-italic
        ' character becomes italic when Bold is pressed. A zero-length selection skips the loop.
        For i As Integer = 0 To selectionLength - 1
            txtEditText.Select(startPos + i, 1)
            txtEditText.SelectionFont = New Font(txtEditText.SelectionFont, txtEditText.SelectionFont.Style Xor style)
        Next i

        ' Reselects the range saved at entry, because the loop left only its last character
        ' selected.
        txtEditText.Select(startPos, selectionLength)
        txtEditText.Focus()
    End Sub

    Private Sub GetFonts()
        For Each fntFamily As FontFamily In fontFamilies
            cboFonts.Items.Add(fntFamily.Name)
            ' Sorted keeps the names in alphabetical order, and Arial is shown as the starting
            ' choice.
            cboFonts.Sorted = True
            cboFonts.Text = "Arial"
        Next
    End Sub

    Private Sub GetPointSizes()
        '8 to 24 point sizes
        Dim i As Integer = 0
        ' Items are integers from 8 to 24, with 10 shown as the starting size.
        For i = 8 To 24
            cboPointSizes.Items.Add(i)
            cboPointSizes.Text = "10"

        Next

    End Sub

    Private Sub cboFonts_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFonts.SelectedItemChanged
        Dim startPos As Int32 = txtEditText.SelectionStart
        Dim selectionLength As Int32 = txtEditText.SelectionLength
        Dim newFont As Font = Nothing
        ' SelectionFont is Nothing when the selection spans mixed fonts, so the control's font is
        ' applied first to give a style to read.
        If txtEditText.SelectionFont Is Nothing Then
            txtEditText.SelectionFont = txtEditText.Font
        End If
        Try
            ' Builds the font from the chosen family, the size in the other combo and the current
            ' style. If this fails, a message is shown and Arial 10 regular is used instead.
            newFont = New Font(cboFonts.SelectedItem.Text, CInt(cboPointSizes.Text), txtEditText.SelectionFont.Style)
        Catch
            MsgBox("Selected default font for Summary Text not found.", MsgBoxStyle.OkOnly, "Fonts")
        End Try
        If newFont IsNot Nothing Then
            txtEditText.SelectionFont = newFont
        Else
            txtEditText.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
        End If
        txtEditText.Focus()
        txtEditText.Select()
        ' Restores the range saved on entry after focus returns to the editor.
        txtEditText.Select(startPos, selectionLength)

    End Sub

    Private Sub cboPointSizes_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPointSizes.SelectedItemChanged
        Dim startPos As Int32 = txtEditText.SelectionStart
        Dim selectionLength As Int32 = txtEditText.SelectionLength


        If txtEditText.SelectionFont Is Nothing Then
            txtEditText.SelectionFont = txtEditText.Font
        End If

        ' Takes the family from cboFonts and the style from the selection, then the next line uses
        ' the newly selected size. One font is applied to the whole range, so every character gets
        ' that single style.
        Dim TempFont As Font = New Font(cboFonts.Text, CInt(cboPointSizes.Text), txtEditText.SelectionFont.Style)
        txtEditText.SelectionFont = New Font(TempFont.Name, CInt(cboPointSizes.SelectedItem.Text), TempFont.Style)
        txtEditText.Focus()
        txtEditText.Select()
        txtEditText.Select(startPos, selectionLength)
    End Sub
End Class
