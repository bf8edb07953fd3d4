' Keeps the form's total boxes in step with the grid. Whenever an overtime, status or off-hour
' cell changes, every row of DataTable1 is summed again from scratch. Overtime columns are
' totalled across all rows, while off hours are split by status code into separate totals. No
' running state is kept between edits.
Imports System.Data.SqlClient
Partial Public Class BCR03_EDIT
    Inherits System.Windows.Forms.Form

    Private Sub AdvBandedGridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles AdvBandedGridView1.CellValueChanged
        ' Only these six columns feed the totals, so edits to any other column leave the boxes
        ' untouched.
        If e.Column Is AdvBandedGridView1.Columns("OT1_HOUR") Or e.Column Is AdvBandedGridView1.Columns("OT2_HOUR") Or e.Column Is AdvBandedGridView1.Columns("OT3_HOUR") Or e.Column Is AdvBandedGridView1.Columns("OT_PLUS") Or e.Column Is AdvBandedGridView1.Columns("STATUS_CODE") Or e.Column Is AdvBandedGridView1.Columns("OFF_HOUR") Then
            SumTotal()
        End If
    End Sub

    Private Sub SumTotal()
        Dim _OTT1, _OTT2, _OTT3, _OTTPLUS As Decimal
        Dim _SS1, _SS2, _SS3, _SS5, _SS6, _SS9, _SS11 As Decimal
        _OTT1 = 0
        _OTT2 = 0
        _OTT3 = 0
        _OTTPLUS = 0
        _SS1 = 0
        _SS2 = 0
        _SS3 = 0
        _SS5 = 0
        _SS6 = 0
        _SS9 = 0
        _SS11 = 0
        ' Rows are read from DataTable1 rather than from the grid view.
        For Each dr As DataRow In DataTable1.Rows
            ' Val reads the leading number of the text, so an empty or non-numeric cell adds 0
            ' instead of failing.
            _OTT1 += Val(dr("OT1_HOUR").ToString)
            _OTT2 += Val(dr("OT2_HOUR").ToString)
            _OTT3 += Val(dr("OT3_HOUR").ToString)
            _OTTPLUS += Val(dr("OT_PLUS").ToString)
            ' Status is matched as text, so a code outside this list, such as "4", adds nothing to
            ' any off-hour total. For example, two rows with status "2" and off hours 4 and 3.5
            ' give 7.5.
            Select Case dr("STATUS_CODE").ToString
                Case "1"
                    _SS1 += Val(dr("OFF_HOUR").ToString)
                Case "2"
                    _SS2 += Val(dr("OFF_HOUR").ToString)
                Case "3"
                    _SS3 += Val(dr("OFF_HOUR").ToString)
                Case "5"
                    _SS5 += Val(dr("OFF_HOUR").ToString)
                Case "6"
                    _SS6 += Val(dr("OFF_HOUR").ToString)
                Case "9"
                    _SS9 += Val(dr("OFF_HOUR").ToString)
                Case "11"
                    _SS11 += Val(dr("OFF_HOUR").ToString)
            End Select
        Next
        TbxTotalOT1.Text = _OTT1.ToString
        TbxTotalOT2.Text = _OTT2.ToString
        TbxTotalOT3.Text = _OTT3.ToString
        TbxTotalOT_PLUS.Text = _OTTPLUS.ToString
        TbxTotalST1.Text = _SS1.ToString
        TbxTotalST2.Text = _SS2.ToString
        TbxTotalST3.Text = _SS3.ToString
        TbxTotalST5.Text = _SS5.ToString
        TbxTotalST6.Text = _SS6.ToString
        TbxTotalST9.Text = _SS9.ToString
        TbxTotalST11.Text = _SS11.ToString
    End Sub

End Class
