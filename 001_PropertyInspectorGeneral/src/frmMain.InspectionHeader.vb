' Saves the inspection header shown on frmInspectionGeneral to the InspHeader table, either as a
' new row or by overwriting an existing one. Both methods read their values straight from that
' form's controls, open their own OLE DB connection and run one parameterized statement. A row is
' found by the pair ClientID and Address1, so the update rewrites every other column but never
' those two. Neither method rethrows on failure: each sets the shared bSaveError flag and shows a
' message box, so a caller learns of a failed save only through that flag.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub AddInspectionHeaderRecord()

        Try

            Using myConnection As New OleDbConnection(My.Settings.PIGData1ConnectionString)

                ' OLE DB binds each ? by position, not by name, so the parameters below must be
                ' added in exactly this column order; the @ names are only labels.
                Dim myCommand As New OleDbCommand("INSERT INTO [InspHeader]" & _
                            "([ClientID],[Address1],[Address2],[City],[State],[Zip],[Fee],[AgentName],[InspDate],[AgeOfHome],[SqFeet],[BedsBaths],[Weather],[OutsideTemp], [PicPath1])" & _
                            "VALUES " & _
                            "(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", myConnection)

                myCommand.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                myCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                myCommand.Parameters.AddWithValue("@Address2", frmInspectionGeneral.txtAddr2.Text)
                myCommand.Parameters.AddWithValue("@City", frmInspectionGeneral.txtCity.Text)
                myCommand.Parameters.AddWithValue("@State", frmInspectionGeneral.txtState.Text)
                myCommand.Parameters.AddWithValue("@Zip", frmInspectionGeneral.txtZip.Text)
                myCommand.Parameters.AddWithValue("@Fee", frmInspectionGeneral.txtFeeCharged.Value)
                myCommand.Parameters.AddWithValue("@AgentName", frmInspectionGeneral.txtAgentName.Text)
                ' The picker texts are joined with a space and parsed by CDate under the current
                ' culture, so with a US culture "3/14/2015" and "9:30 AM" become 3/14/2015 9:30:00
                ' AM. The parameter type is set to Date so the value is sent as a date, not as
                ' text. If the joined text cannot be parsed, CDate throws, the Catch reports it
                ' and no row is written.
                myCommand.Parameters.Add("@InspDate", OleDbType.Date).Value = CDate(frmInspectionGeneral.datpkrInspDate.Text & " " & frmInspectionGeneral.datpkrInspTime.Text)
                myCommand.Parameters.AddWithValue("@AgeOfHome", frmInspectionGeneral.txtHomeAge.Text)
                myCommand.Parameters.AddWithValue("@SqFeet", frmInspectionGeneral.txtSqFt.Text)
                myCommand.Parameters.AddWithValue("@BedsBaths", frmInspectionGeneral.txtBedsBaths.Text)
                myCommand.Parameters.AddWithValue("@Weather", frmInspectionGeneral.txtWeather.Text)
                myCommand.Parameters.AddWithValue("@OutsideTemp", frmInspectionGeneral.txtOutsideTemp.Text)
                myCommand.Parameters.AddWithValue("@PicPath1", frmInspectionGeneral.txtPicPath1.Text)

                ' The connection opens only after every parameter is built, so a failed date parse
                ' never opens it.
                myConnection.Open()

                myCommand.CommandType = System.Data.CommandType.Text
                myCommand.ExecuteNonQuery()

                myCommand.Dispose()
                myCommand = Nothing

                myConnection.Close()
                myConnection.Dispose()

            End Using


        Catch ex As Exception
            ' Neither method clears this flag, so once set it stays set after a later successful
            ' save.
            bSaveError = True
            MsgBox("Insert failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Save Inspection Report")
        End Try

    End Sub


    Private Sub UpdateInspectionHeaderRecord()

        Try

            Using myConnection As New OleDbConnection(My.Settings.PIGData1ConnectionString)

                ' If no row has this ClientID and Address1, ExecuteNonQuery affects zero rows and
                ' raises no error, so bSaveError stays unset. If several rows match, every one of
                ' them is overwritten.
                Dim myCommand As New OleDbCommand("UPDATE [InspHeader] SET " & _
                            "Address2=?" & _
                            ",City=?" & _
                            ",State=?" & _
                            ",Zip=?" & _
                            ",Fee=?" & _
                            ",AgentName=?" & _
                            ",InspDate=?" & _
                            ",AgeOfHome=?" & _
                            ",SqFeet=?" & _
                            ",BedsBaths=?" & _
                            ",Weather=?" & _
                            ",OutsideTemp=?" & _
                            ",PicPath1=?" & _
                            " WHERE " & _
                            "ClientID=?" & _
                            " and " & _
                            "Address1=?", myConnection)

                myCommand.Parameters.AddWithValue("@Address2", frmInspectionGeneral.txtAddr2.Text)
                myCommand.Parameters.AddWithValue("@City", frmInspectionGeneral.txtCity.Text)
                myCommand.Parameters.AddWithValue("@State", frmInspectionGeneral.txtState.Text)
                myCommand.Parameters.AddWithValue("@Zip", frmInspectionGeneral.txtZip.Text)
                myCommand.Parameters.AddWithValue("@Fee", frmInspectionGeneral.txtFeeCharged.Value)
                myCommand.Parameters.AddWithValue("@AgentName", frmInspectionGeneral.txtAgentName.Text)
                myCommand.Parameters.Add("@InspDate", OleDbType.Date).Value = CDate(frmInspectionGeneral.datpkrInspDate.Text & " " & frmInspectionGeneral.datpkrInspTime.Text)
                myCommand.Parameters.AddWithValue("@AgeOfHome", frmInspectionGeneral.txtHomeAge.Text)
                myCommand.Parameters.AddWithValue("@SqFeet", frmInspectionGeneral.txtSqFt.Text)
                myCommand.Parameters.AddWithValue("@BedsBaths", frmInspectionGeneral.txtBedsBaths.Text)
                myCommand.Parameters.AddWithValue("@Weather", frmInspectionGeneral.txtWeather.Text)
                myCommand.Parameters.AddWithValue("@OutsideTemp", frmInspectionGeneral.txtOutsideTemp.Text)
                myCommand.Parameters.AddWithValue("@PicPath1", frmInspectionGeneral.txtPicPath1.Text)
                ' These two parameters come last because their placeholders sit in the WHERE
                ' clause, after the thirteen SET placeholders. Moving them earlier would shift
                ' every value into the wrong column.
                myCommand.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                myCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)

                myConnection.Open()

                myCommand.CommandType = System.Data.CommandType.Text
                myCommand.ExecuteNonQuery()

                myCommand.Dispose()
                myCommand = Nothing

                myConnection.Close()
                myConnection.Dispose()

            End Using


        Catch ex As Exception
            ' The update sets the same flag as the insert, so the flag alone does not show which
            ' of the two statements failed.
            bSaveError = True
            MsgBox("Update failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Update Inspection Report")
        End Try

    End Sub

End Class
