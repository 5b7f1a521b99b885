' Saves the notes entered on the currently selected tab of the inspection details form as one row
' of the InspDetail table, either as a new row or over an existing one. Each method finds the
' tab's note list, condition combo and template comments by control name, copies the first thirty
' notes into a fixed array, and sends them through an OleDb command with positional parameters.
' Client ID and first address line come from the general inspection form. A failed write sets
' bSaveError and shows a message instead of throwing.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Janus.Windows.Common
Imports Janus.Windows
Imports Janus.Windows.EditControls
Imports Janus.Windows.Ribbon

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Database"

    ''' <summary>
    ''' Inserts a new detail row for the selected tab, filling the note columns from the tab's list
    ''' box and writing empty strings to the notes, picture path and caption columns.
    ''' </summary>
    Private Sub AddInspectionDetailRecord()
        Dim cboCondition As UIComboBox
        Dim lstboxNotes As ListBox
        Dim x As Integer
        ' The array has 31 slots (0 to 30), but only indexes 0 to 29 are used, one per LstBoxItem
        ' column.
        Dim sListBoxItems(30) As String
        Dim objConnection As OleDbConnection
        Dim objCommand As OleDbCommand
        Dim myException As Exception

        lstboxNotes = CType(frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("lstboxNotes"), ListBox)
        ' Notes beyond thirty are dropped; with three notes, slots 0 to 2 get the text and 3 to 29
        ' get empty strings. If the list is empty the array stays all Nothing, which the parameter
        ' loop below turns into empty strings.
        If lstboxNotes.Items.Count > 0 Then
            For x = 0 To 29
                If x >= lstboxNotes.Items.Count Then
                    sListBoxItems(x) = String.Empty
                Else
                    sListBoxItems(x) = CStr(lstboxNotes.Items.Item(x))
                End If
            Next
        End If
        cboCondition = CType(frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("cboCondition"), UIComboBox)

        Try
            objConnection = New OleDbConnection(My.Settings.PIGData1ConnectionString)
            Try
                ' There are 37 placeholders: 7 for ClientID through TemplateComments and 30 for
                ' the note columns. The last nine columns get literal empty strings, so they take
                ' no parameters.
                objCommand = New OleDbCommand("INSERT INTO [InspDetail]([ClientID],[Address1],[TabName],[TabKey],[TabID],[Condition],[TemplateComments],[LstBoxItem1],[LstBoxItem2],[LstBoxItem3],[LstBoxItem4],[LstBoxItem5],[LstBoxItem6],[LstBoxItem7],[LstBoxItem8],[LstBoxItem9],[LstBoxItem10],[LstBoxItem11],[LstBoxItem12],[LstBoxItem13],[LstBoxItem14],[LstBoxItem15],[LstBoxItem16],[LstBoxItem17],[LstBoxItem18],[LstBoxItem19],[LstBoxItem20],[LstBoxItem21],[LstBoxItem22],[LstBoxItem23],[LstBoxItem24],[LstBoxItem25],[LstBoxItem26],[LstBoxItem27],[LstBoxItem28],[LstBoxItem29],[LstBoxItem30],[AdditionalNotes],[PicPath1],[PicPath2],[PicPath3],[PicPath4],[PicCaption1],[PicCaption2],[PicCaption3],[PicCaption4])VALUES (?,?,?,?,?,?,?," & _
                "?,?,?,?,?,?,?,?,?,?," & _
                "?,?,?,?,?,?,?,?,?,?," & _
                "?,?,?,?,?,?,?,?,?,?," & _
                "'','','','','','','','','')", objConnection)

                ' OleDb ignores parameter names and binds by position, so these calls must stay in
                ' the same order as the columns listed in the statement.
                objCommand.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                objCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                objCommand.Parameters.AddWithValue("@TabName", frmInspectionDetails.UiTab1.SelectedTab.Text)
                ' TabKey and TabName both get the tab's caption text, and TabID gets the tab's
                ' position.
                objCommand.Parameters.AddWithValue("@TabKey", frmInspectionDetails.UiTab1.SelectedTab.Text)
                objCommand.Parameters.AddWithValue("@TabID", frmInspectionDetails.UiTab1.SelectedTab.Index)
                objCommand.Parameters.AddWithValue("@Condition", cboCondition.Text)
                objCommand.Parameters.AddWithValue("@TemplateComments", frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("txtTempComments").Text)
                For x = 0 To 29
                    ' If() replaces a Nothing slot with an empty string, so each of the 30 note
                    ' parameters has a value even when the list box had no items.
                    objCommand.Parameters.AddWithValue("@LstBoxItem" & (x + 1), If(sListBoxItems(x), String.Empty))
                Next

                objConnection.Open()
                objCommand.CommandType = CommandType.Text
                objCommand.ExecuteNonQuery()
                objCommand.Dispose()
                objCommand = Nothing
                objConnection.Close()
                objConnection.Dispose()
            Finally
                ' Dispose runs again here so the connection is released also when Open or
                ' ExecuteNonQuery throws before the explicit cleanup above.
                If Not (objConnection Is Nothing) Then
                    objConnection.Dispose()
                End If
            End Try
        Catch myException
            ' The error is recorded in bSaveError and reported in a message box rather than passed
            ' on to the caller.
            bSaveError = True
            MsgBox("Insert failed with error: " + myException.Message(), , "Add Inspection Detail Record")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the existing detail row that matches the client ID, first address line and tab
    ''' caption. It rewrites the tab fields and all thirty note columns, and blanks the notes,
    ''' picture path and caption columns.
    ''' </summary>
    Private Sub UpdateInspectionDetailRecord()
        Dim cboCondition As UIComboBox
        Dim lstboxNotes As ListBox
        Dim x As Integer
        Dim sListBoxItems(30) As String
        Dim objConnection As OleDbConnection
        Dim objCommand As OleDbCommand
        Dim myException As Exception

        lstboxNotes = CType(frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("lstboxNotes"), ListBox)

        ' Uses the same thirty-slot copy as the insert, so notes past the thirtieth are lost and
        ' an empty list leaves every slot as Nothing.
        If lstboxNotes.Items.Count > 0 Then
            For x = 0 To 29
                If x >= lstboxNotes.Items.Count Then
                    sListBoxItems(x) = String.Empty
                Else
                    sListBoxItems(x) = CStr(lstboxNotes.Items.Item(x))

                End If
            Next
        End If

        cboCondition = CType(frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("cboCondition"), UIComboBox)

        Try
            objConnection = New OleDbConnection(My.Settings.PIGData1ConnectionString)
            Try
                ' The SET clause has 34 placeholders, followed by 3 in the WHERE clause, for 37 in
                ' all. A row whose caption has changed, or that was never inserted, matches
                ' nothing and is left unchanged without an error.
                objCommand = New OleDbCommand("UPDATE [InspDetail] SET " & _
                "TabKey=?" & _
                ",TabID=?" & _
                ",Condition=?" & _
                ",TemplateComments=?" & _
                ",LstBoxItem1=?" & _
                ",LstBoxItem2=?" & _
                ",LstBoxItem3=?" & _
                ",LstBoxItem4=?" & _
                ",LstBoxItem5=?" & _
                ",LstBoxItem6=?" & _
                ",LstBoxItem7=?" & _
                ",LstBoxItem8=?" & _
                ",LstBoxItem9=?" & _
                ",LstBoxItem10=?" & _
                ",LstBoxItem11=?" & _
                ",LstBoxItem12=?" & _
                ",LstBoxItem13=?" & _
                ",LstBoxItem14=?" & _
                ",LstBoxItem15=?" & _
                ",LstBoxItem16=?" & _
                ",LstBoxItem17=?" & _
                ",LstBoxItem18=?" & _
                ",LstBoxItem19=?" & _
                ",LstBoxItem20=?" & _
                ",LstBoxItem21=?" & _
                ",LstBoxItem22=?" & _
                ",LstBoxItem23=?" & _
                ",LstBoxItem24=?" & _
                ",LstBoxItem25=?" & _
                ",LstBoxItem26=?" & _
                ",LstBoxItem27=?" & _
                ",LstBoxItem28=?" & _
                ",LstBoxItem29=?" & _
                ",LstBoxItem30=?" & _
                ",AdditionalNotes=''" & _
                ",PicPath1=''" & _
                ",PicPath2=''" & _
                ",PicPath3=''" & _
                ",PicPath4=''" & _
                ",PicCaption1=''" & _
                ",PicCaption2=''" & _
                ",PicCaption3=''" & _
                ",PicCaption4=''" & _
                " WHERE ClientID=? and " & _
                "Address1=? and " & _
                "TabName=?", objConnection)

                ' Positional binding means the SET values must be added first, in statement order,
                ' and the three WHERE values last.
                objCommand.Parameters.AddWithValue("@TabKey", frmInspectionDetails.UiTab1.SelectedTab.Text)
                objCommand.Parameters.AddWithValue("@TabID", frmInspectionDetails.UiTab1.SelectedTab.Index)
                objCommand.Parameters.AddWithValue("@Condition", cboCondition.Text)
                objCommand.Parameters.AddWithValue("@TemplateComments", frmInspectionDetails.UiTab1.SelectedTab.Controls.Item("txtTempComments").Text)
                For x = 0 To 29
                    objCommand.Parameters.AddWithValue("@LstBoxItem" & (x + 1), If(sListBoxItems(x), String.Empty))
                Next
                ' These three values pick the row to update and must match the ClientID, Address1
                ' and TabName the insert wrote.
                objCommand.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                objCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                objCommand.Parameters.AddWithValue("@TabName", frmInspectionDetails.UiTab1.SelectedTab.Text)

                objConnection.Open()
                objCommand.CommandType = CommandType.Text
                objCommand.ExecuteNonQuery()
                objCommand.Dispose()
                objCommand = Nothing
                objConnection.Close()
                objConnection.Dispose()
            Finally
                ' Releases the connection if the open or the update throws.
                If Not (objConnection Is Nothing) Then
                    objConnection.Dispose()
                End If
            End Try
        Catch myException
            ' As in the insert, a failure sets bSaveError and shows the message instead of raising
            ' the exception.
            bSaveError = True
            MsgBox("Update failed with error: " + myException.Message(), , "Update Inspection Detail Record")
            Exit Sub
        End Try
    End Sub

#End Region

End Class
