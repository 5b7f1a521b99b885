Imports System.IO
Public Class frmCompactRepair

    Private Sub btnCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompact.Click
        Dim sFolder As String = GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString)
        Dim sDatabase As String = sFolder & "\" & "PIGData1.accdb"
        Dim sCompacted As String = sFolder & "\" & "PIGData1_Compacted.accdb"

        Me.Cursor = Cursors.WaitCursor
        Try
            ' CompactDatabase will not overwrite, so a file left by an earlier run is removed first.
            If File.Exists(sCompacted) Then
                File.Delete(sCompacted)
            End If
            ' The Access database engine compacts and repairs into a new file, which then replaces
            ' the live database.
            Dim dbEngine As Object = CreateObject("DAO.DBEngine.120")
            dbEngine.CompactDatabase(sDatabase, sCompacted)
            File.Copy(sCompacted, sDatabase, True)
            File.Delete(sCompacted)
            Me.Cursor = Cursors.Default
            MsgBox("Compact and Repair successfully completed.", , "Compact and Repair")
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Compact and Repair ended with error: " & ex.Message, , "Compact and Repair Error")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
