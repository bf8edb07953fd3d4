' Loads, clears and validates one employee's yearly detail record on the PEP02 form. LoadDetail
' reads the code and year from the text boxes and, when no year is given, looks up the latest
' stored year. It then fills DataTable1 with the employee row joined to that year's detail rows
' and copies the first row into the text boxes. BtnSave's label, ADD or UPDATE, records whether
' detail rows already existed. ClearControl resets the form to the ADD state, and ValidateSave
' checks the key fields before a save.
Imports System.Data.SqlClient

Partial Public Class PEP02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties every detail field but leaves TbxPCODE and TbxYEAR as they are, so a new code or
    ''' year can be entered and loaded.
    ''' </summary>
    Private Sub ClearControl()
        TbxPNAME.Text = ""
        TbxNUMBER.Text = ""
        TbxGCODE.Text = ""
        TbxPOS_DATE.Text = ""
        TbxGPOSITION.Text = ""
        TbxGNAME.Text = ""
        TbxPOS_GRADE.Text = ""
        TbxPOS_SALARY.Text = ""
        TbxPOS_RATE.Text = ""
        TbxNW_HOUR1.Text = ""
        TbxNW_HOUR2.Text = ""
        TbxNW_HOUR3.Text = ""
        TbxNW_HOUR4.Text = ""
        TbxNW_TOTAL.Text = ""
        TbxNW_HOUR5.Text = ""
        TbxNW_HOUR6.Text = ""
        TbxNW_HOUR7.Text = ""
        TbxNW_HOUR8.Text = ""
        TbxSM_BEGIN.Text = ""
        TbxSM_END.Text = ""
        TbxSM_TOTAL.Text = ""
        ChkOVER_LIMIT.Checked = False

        ' Clearing the whole dataset drops all rows left over from the last load, including any
        ' blank rows LoadDetail added.
        DataSet1.Clear()

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        ' ADD is the same label LoadDetail sets when the employee has no detail for the year.
        BtnSave.Text = "ADD"
    End Sub

    Private Sub LoadDetail()

        Dim PCODE As String = TbxPCODE.Text.Trim
        Dim YEAR As String = TbxYEAR.Text.Trim
        ' With no year entered, the highest year stored for this employee is used instead.
        If YEAR = "" Then
            Try
                sqlconn.Open()
                Dim cmdCheck As SqlCommand = sqlconn.CreateCommand
                cmdCheck.CommandText = "select max(year) LAST_YEAR from CS_EMPLOYEE_DETAIL where PCODE = @PCODE"
                cmdCheck.Parameters.AddWithValue("@PCODE", PCODE)
                Dim drCheck As SqlDataReader = cmdCheck.ExecuteReader
                If drCheck.Read Then
                    ' MAX returns NULL when the employee has no detail rows, and NULL converts to
                    ' an empty string, so the current calendar year is used.
                    If drCheck("LAST_YEAR").ToString = "" Then
                        YEAR = DateTime.Now.Year.ToString
                    Else
                        YEAR = drCheck("LAST_YEAR").ToString
                    End If
                End If
            Catch ex As Exception
                ' On failure the message is shown and YEAR stays empty, so the query below finds
                ' no detail year.
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If
        Try
            Dim daDetail As New SqlDataAdapter()
            ' The connection is closed at this point, and SqlDataAdapter.Fill opens and closes a
            ' closed connection by itself.
            daDetail.SelectCommand = sqlconn.CreateCommand
            ' Style 103 turns each date into dd/mm/yyyy text. *= is the old SQL Server left outer
            ' join, keeping the employee row. GCODE_ORI is the employee's own GCODE, kept apart
            ' from the detail row's GCODE.
            daDetail.SelectCommand.CommandText = " select E.PCODE, ED.YEAR, ITEM, ED.GCODE, convert(varchar(10),POS_DATE,103) POS_DATE, ED.GPOSITION, ED.GNAME, POS_GRADE, POS_SALARY, POS_RATE " & _
                " " & vbTab & ", NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_TOTAL, NW_HOUR5, NW_HOUR6, NW_HOUR7, NW_HOUR8 " & _
                " " & vbTab & ", convert(varchar(10),XD_BEGIN,103) XD_BEGIN, convert(varchar(10),XD_END,103) XD_END, XD_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),PN_BEGIN,103) PN_BEGIN, convert(varchar(10),PN_END,103) PN_END, PN_TYPE, PN_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),GD_DATE,103) GD_DATE, GD_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),LN_BEGIN,103) LN_BEGIN, convert(varchar(10),LN_END,103) LN_END, LN_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),SK_BEGIN,103) SK_BEGIN, convert(varchar(10),SK_END,103) SK_END, SK_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),SM_BEGIN,103) SM_BEGIN, convert(varchar(10),SM_END,103) SM_END, SM_TOTAL " & _
                " " & vbTab & ", convert(varchar(10),MT_BEGIN,103) MT_BEGIN, convert(varchar(10),MT_END,103) MT_END, MT_DETAIL " & _
                " " & vbTab & ", convert(varchar(10),SP_DATE,103) SP_DATE, SP_MONTH " & _
                " " & vbTab & ", OVER_LIMIT, ED.[USER_ID], ED.UPDATE_TIME, SECTION " & _
                " " & vbTab & ", E.NUMBER, E.PNAME, E.GCODE GCODE_ORI " & _
                " from CS_EMPLOYEE_DETAIL ED, CS_EMPLOYEE E " & _
                " where E.PCODE *= ED.PCODE " & _
                "   and E.PCODE = @PCODE " & _
                "   and ED.YEAR = @YEAR "
            daDetail.SelectCommand.Parameters.AddWithValue("@PCODE", PCODE)
            daDetail.SelectCommand.Parameters.AddWithValue("@YEAR", YEAR)
            ' Clearing first keeps the rows of an earlier load from piling up with the new ones.
            DataTable1.Clear()
            daDetail.Fill(DataTable1)
            If DataTable1.Rows.Count > 0 Then
                TbxPCODE.Text = DataTable1.Rows(0)("PCODE").ToString
                ' An empty YEAR in the first row means the employee row came back without a detail
                ' row, so a blank year is built.
                If DataTable1.Rows(0)("YEAR").ToString = "" Then
                    TbxYEAR.Text = YEAR
                    TbxPNAME.Text = DataTable1.Rows(0)("PNAME").ToString
                    TbxNUMBER.Text = DataTable1.Rows(0)("NUMBER").ToString
                    TbxGCODE.Text = DataTable1.Rows(0)("GCODE_ORI").ToString

                    BtnSave.Text = "ADD"

                    ' The joined row becomes item 1, and the loop adds items 2 to 5. This gives
                    ' five rows, ITEM 1 to 5, each with the employee's GCODE and no other detail
                    ' values.
                    DataTable1.Rows(0)("YEAR") = YEAR
                    DataTable1.Rows(0)("ITEM") = 1
                    DataTable1.Rows(0)("GCODE") = DataTable1.Rows(0)("GCODE_ORI").ToString
                    For intI As Integer = 2 To 5
                        Dim NewRow As DataRow = DataTable1.NewRow
                        NewRow("PCODE") = DataTable1.Rows(0)("PCODE").ToString
                        NewRow("YEAR") = YEAR
                        NewRow("ITEM") = intI
                        NewRow("GCODE") = DataTable1.Rows(0)("GCODE_ORI").ToString
                        DataTable1.Rows.Add(NewRow)
                    Next
                Else
                    ' Only the first row is copied into the text boxes, and every returned row
                    ' stays in DataTable1.
                    TbxYEAR.Text = DataTable1.Rows(0)("YEAR").ToString
                    TbxPNAME.Text = DataTable1.Rows(0)("PNAME").ToString
                    TbxNUMBER.Text = DataTable1.Rows(0)("NUMBER").ToString
                    TbxGCODE.Text = DataTable1.Rows(0)("GCODE").ToString
                    TbxPOS_DATE.Text = DataTable1.Rows(0)("POS_DATE").ToString
                    TbxGPOSITION.Text = DataTable1.Rows(0)("GPOSITION").ToString
                    TbxGNAME.Text = DataTable1.Rows(0)("GNAME").ToString
                    TbxPOS_GRADE.Text = DataTable1.Rows(0)("POS_GRADE").ToString
                    TbxPOS_SALARY.Text = DataTable1.Rows(0)("POS_SALARY").ToString
                    TbxPOS_RATE.Text = DataTable1.Rows(0)("POS_RATE").ToString
                    TbxNW_HOUR1.Text = DataTable1.Rows(0)("NW_HOUR1").ToString
                    TbxNW_HOUR2.Text = DataTable1.Rows(0)("NW_HOUR2").ToString
                    TbxNW_HOUR3.Text = DataTable1.Rows(0)("NW_HOUR3").ToString
                    TbxNW_HOUR4.Text = DataTable1.Rows(0)("NW_HOUR4").ToString
                    TbxNW_TOTAL.Text = DataTable1.Rows(0)("NW_TOTAL").ToString
                    TbxNW_HOUR5.Text = DataTable1.Rows(0)("NW_HOUR5").ToString
                    TbxNW_HOUR6.Text = DataTable1.Rows(0)("NW_HOUR6").ToString
                    TbxNW_HOUR7.Text = DataTable1.Rows(0)("NW_HOUR7").ToString
                    TbxNW_HOUR8.Text = DataTable1.Rows(0)("NW_HOUR8").ToString
                    TbxSM_BEGIN.Text = DataTable1.Rows(0)("SM_BEGIN").ToString
                    TbxSM_END.Text = DataTable1.Rows(0)("SM_END").ToString
                    TbxSM_TOTAL.Text = DataTable1.Rows(0)("SM_TOTAL").ToString
                    ' The stored value "*" means checked, and any other value, NULL included,
                    ' means unchecked.
                    ChkOVER_LIMIT.Checked = IIf(DataTable1.Rows(0)("OVER_LIMIT").ToString = "*", True, False)

                    TbxUpdateUser.Text = DataTable1.Rows(0)("USER_ID").ToString
                    TbxUpdateTime.Text = DataTable1.Rows(0)("UPDATE_TIME").ToString

                    ' UPDATE marks that detail rows for this year already exist.
                    BtnSave.Text = "UPDATE"
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stops at the first empty key field, shows a message, moves focus there and returns False.
    ''' The text is not trimmed here, unlike in LoadDetail, so a value of only spaces passes.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If

        Return True
    End Function

End Class
