''' <summary>
''' A Windows form for editing score-ratio rows of EVM_GroupSetSUS in a Janus GridEX and for pushing
''' those ratios out to the evaluation sets of a group. Grid edits flow through UpdatingRecord,
''' which recomputes two total columns and warns about out-of-range sums. RecordUpdated then saves
''' through da and re-applies red or black highlighting on column 14. Button1_Click reads the
''' current row and writes its totals to every EVM_SetEvolution row of that group. It then calls
''' GETCC, GETFC and GETMC in turn, which share the sql, Dsetid, GraidstrToTal and weight fields, to
''' spread per-header weights across EVP_Header_SetEvolution.
''' </summary>
Public Class FGsetRatio
    ''' <summary>
    ''' Adapter that both fills ds and saves grid edits back, so the table name used in GetData and
    ''' UpdateData must match.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    Dim dr As DataRow
    ''' <summary>
    ''' Adapter for the lookup queries run by Button1_Click and the GET routines, all filling tables
    ''' inside dsfor.
    ''' </summary>
    Dim dafor As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim dsfor As New DataSet
    ''' <summary>
    ''' Runs the update statements built in Button1_Click by setting sqlStr, opening the connection
    ''' and executing.
    ''' </summary>
    Dim cExecute = New connExecute
    Dim ds1 As New DataSet
    Private ckevent_gridcellvalue As Boolean
    Dim dscombo As New DataSet
    ''' <summary>
    ''' GraidstrToTal is filled by the GET routines and read by Button1_Click right after each call,
    ''' so each call overwrites the previous list.
    ''' </summary>
    Dim patid, Graidstr1, Graidstr2, GraidstrToTal, chkgrid2count As String
    Dim S_W(1, 7) As String
    ''' <summary>
    ''' ccl, fcl and mcl hold the per-header weights from GETCC, GETFC and GETMC. Ckcc, CkFc and
    ''' Ckmc are 1 when no header matched. Dsetid is the set being processed.
    ''' </summary>
    Dim ccl, mcl, fcl, Dsetid, Ckmc, CkFc, Ckcc As Double
    ''' <summary>
    ''' GetData reuses this field, but GETCC, GETFC, GETMC and Button1_Click assign other queries to
    ''' it, so it holds the grid query only until one of them runs.
    ''' </summary>
    Dim sql As String = "select *  from EVM_GroupSetSUS "

    Private Sub GetData()
        Try
            ' Reset drops tables and schema so the fill below rebuilds the grid table from
            ' scratch; any error here is ignored.
            ds.Reset()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "EVM_GroupSetSUS")
        GridEX1.DataSource = ds.Tables("EVM_GroupSetSUS")

    End Sub

    Private Sub UpdateData()


        Try

            ' Pushes inserted, changed and deleted grid rows through da. On failure a message is
            ' shown, but the highlighting below still runs.
            da.Update(ds, "EVM_GroupSetSUS")

        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()

        End Try

        ' Columns 10 to 13 must total exactly 10; their sum is stored in column 14. Each branch
        ' adds another format condition to column 14 rather than replacing earlier ones. For
        ' example, 3+3+2+1 = 9 takes the less-than branch and marks values below 10 in red.
        If Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) > Val(10) Then
            Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.GreaterThan, "10")
            GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            GcFi.FormatStyle.ForeColor = Color.Red
            GridEX1.RootTable.FormatConditions.Add(GcFi)
            GridEX1.Refresh()

        ElseIf Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) < Val(10) Then
            Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.LessThan, "10")
            GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            GcFi.FormatStyle.ForeColor = Color.Red
            GridEX1.RootTable.FormatConditions.Add(GcFi)
            GridEX1.Refresh()

        Else

            Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.Equal, "10")
            GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            GcFi.FormatStyle.ForeColor = Color.Black
            GridEX1.RootTable.FormatConditions.Add(GcFi)
            GridEX1.Refresh()
            ' Only when the sum is exactly 10 is the grid reloaded from the database.
            GetData()

        End If

    End Sub

    Private Sub FGsetRatio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()

    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        Call UpdateData()

    End Sub

    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        Try
            ' Re-applies the column 14 highlighting for the newly selected row. Any exception,
            ' such as there being no current row, is swallowed.
            If Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) > Val(10) Then
                Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.GreaterThan, "10")

                GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                GcFi.FormatStyle.ForeColor = Color.Red
                GridEX1.RootTable.FormatConditions.Add(GcFi)
                GridEX1.Refresh()

            ElseIf Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) < Val(10) Then
                Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.LessThan, "10")

                GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                GcFi.FormatStyle.ForeColor = Color.Red
                GridEX1.RootTable.FormatConditions.Add(GcFi)
                GridEX1.Refresh()

            ElseIf Val(GridEX1.GetValue(4) + GridEX1.GetValue(8) + GridEX1.GetValue(9)) > Val(100) Then
                Dim GcFi As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns(14), Janus.Windows.GridEX.ConditionOperator.LessThan, "10")

                GcFi.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                GcFi.FormatStyle.ForeColor = Color.Red
                GridEX1.RootTable.FormatConditions.Add(GcFi)
                GridEX1.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridEX1_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX1.UpdatingRecord
        Try
            ' Column 8 is recomputed first as the sum of columns 5, 6 and 7, so the total check
            ' below sees the new value. For example, 20+30+10 gives 60.
            GridEX1.SetValue(8, GridEX1.GetValue(5) + GridEX1.GetValue(6) + GridEX1.GetValue(7))
            ' The warnings below only show a message box; they do not cancel the edit, so the
            ' record is still saved afterwards.
            If Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) > Val(10) Then
                MsgBox("คะแนนรวมในส่วนที่4 เกิน 10คะแนน!!!กรุณาระบุใหม่")
            End If
            If Val(GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13)) < Val(10) Then
                MsgBox("คะแนนรวมในส่วนที่4 น้อยกว่า 10คะแนน!!!กรุณาระบุใหม่")
            End If
            ' Column 14 stores the sum of columns 10 to 13 even when that sum was just warned
            ' about.
            GridEX1.SetValue(14, GridEX1.GetValue(10) + GridEX1.GetValue(11) + GridEX1.GetValue(12) + GridEX1.GetValue(13))
            If Val(GridEX1.GetValue(4) + GridEX1.GetValue(8) + GridEX1.GetValue(9)) > Val(100) Then
                MsgBox("คะแนนรวม เกิน 100คะแนน!!!กรุณาระบุใหม่")
            End If
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
            ' Only an exception while computing cancels the update and keeps the row in edit.
            e.Cancel = True
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub GETCC()

        Dim size, Sum, SumAll As Double

        ' Selects the header rows of set Dsetid whose hev_code starts with the TextBox1 text, so
        ' Dsetid must be assigned before this call. Single quotes in the text are doubled for the
        ' literal.
        sql = "SELECT     EVP_Header_SetEvolution.hes_no, EVM_EvolutionHeader.hev_code, EVM_EvolutionHeader.hev_name, " & _
                                       "                      EVP_Header_SetEvolution.hes_weigth, EVP_Header_SetEvolution.hev_id, EVP_Header_SetEvolution.set_id, " & _
                                       "                      EVP_Header_SetEvolution.hev_target, EVP_Header_SetEvolution.hev_Detrail, EVP_Header_SetEvolution.hev_reason, " & _
                                       "                      EVP_Header_SetEvolution.hes_point " & _
                                       "FROM         EVP_Header_SetEvolution LEFT OUTER JOIN " & _
                                       "                     EVM_EvolutionHeader ON EVP_Header_SetEvolution.hev_id = EVM_EvolutionHeader.hev_id " & _
                                       "where EVP_Header_SetEvolution.set_id = " & Dsetid & "  and EVM_EvolutionHeader.hev_code like '" & Replace(TextBox1.Text, "'", "''") & "%'"
        Try
            ' On the first call the table does not exist yet, so the failure is ignored. Later
            ' calls empty it before the refill.
            dsfor.Tables("For2CC").Clear()

        Catch ex As Exception

        End Try

        dafor.GetDataset(dsfor, sql, "For2CC")
        size = dsfor.Tables("For2CC").Rows.Count

        ' A flag of 1 makes Button1_Click stop before it uses ccl. In that case the division below
        ' has a zero divisor.
        If size = 0 Then

            Ckcc = 1

        Else

            Ckcc = 0

        End If

        Graidstr1 = "" : Graidstr2 = "" : GraidstrToTal = ""

        Dim Cnt_Row As Integer = 1

        ' Joins the hev_id values with commas, leaving no trailing comma after the last row. For
        ' example, ids 7, 9 and 12 give "7,9,12", which Button1_Click puts inside an IN list.
        For Each drF As DataRow In dsfor.Tables("For2CC").Rows
            Graidstr1 = ""

            If Cnt_Row = dsfor.Tables("For2CC").Rows.Count Then

                Graidstr1 = "" & drF("hev_id") & ""
                GraidstrToTal = GraidstrToTal & Graidstr1

            Else
                Graidstr1 = "" & drF("hev_id") & "" & ","

                GraidstrToTal = GraidstrToTal & Graidstr1

            End If

            Cnt_Row = Cnt_Row + 1
        Next
        ' Works out as column 5 times column 8 divided by 100, then split evenly over the matched
        ' headers; the two factors of 3 cancel. For example, with column 8 at 60, column 5 at 20
        ' and 4 headers: Sum 180, SumAll 36, and ccl 36/12 = 3.
        Sum = Val(GridEX1.GetValue(8)) * 3
        SumAll = (Val(GridEX1.GetValue(5)) * Sum) / 100

        ccl = (SumAll / (size * 3))

    End Sub

    Private Sub GETFC()

        Dim size, Sum, SumAll As Double

        ' Same steps as GETCC but with the prefix from TextBox2, storing into the For2FC table and
        ' setting CkFc.
        sql = "SELECT     EVP_Header_SetEvolution.hes_no, EVM_EvolutionHeader.hev_code, EVM_EvolutionHeader.hev_name, " & _
                                       "                      EVP_Header_SetEvolution.hes_weigth, EVP_Header_SetEvolution.hev_id, EVP_Header_SetEvolution.set_id, " & _
                                       "                      EVP_Header_SetEvolution.hev_target, EVP_Header_SetEvolution.hev_Detrail, EVP_Header_SetEvolution.hev_reason, " & _
                                       "                      EVP_Header_SetEvolution.hes_point " & _
                                       "FROM         EVP_Header_SetEvolution LEFT OUTER JOIN " & _
                                       "                     EVM_EvolutionHeader ON EVP_Header_SetEvolution.hev_id = EVM_EvolutionHeader.hev_id " & _
                                       "where EVP_Header_SetEvolution.set_id = " & Dsetid & "  and EVM_EvolutionHeader.hev_code like '" & Replace(TextBox2.Text, "'", "''") & "%'"

        Try
            dsfor.Tables("For2FC").Clear()

        Catch ex As Exception

        End Try

        dafor.GetDataset(dsfor, sql, "For2FC")
        size = dsfor.Tables("For2FC").Rows.Count

        If size = 0 Then

            CkFc = 1

        Else

            CkFc = 0

        End If

        Graidstr1 = "" : Graidstr2 = "" : GraidstrToTal = ""

        Dim Cnt_Row As Integer = 1

        For Each drF As DataRow In dsfor.Tables("For2FC").Rows
            Graidstr1 = ""

            If Cnt_Row = dsfor.Tables("For2FC").Rows.Count Then

                Graidstr1 = "" & drF("hev_id") & ""
                GraidstrToTal = GraidstrToTal & Graidstr1

            Else
                Graidstr1 = "" & drF("hev_id") & "" & ","
                GraidstrToTal = GraidstrToTal & Graidstr1

            End If

            Cnt_Row = Cnt_Row + 1
        Next
        Sum = Val(GridEX1.GetValue(8)) * 3
        ' Uses column 6 as the share of column 8. For example, 30 of 60 over 3 headers gives
        ' 30*180/100 = 54, then 54/9 = 6 each.
        SumAll = (Val(GridEX1.GetValue(6)) * Sum) / 100

        fcl = (SumAll / (size * 3))

    End Sub

    Private Sub GETMC()

        Dim size, Sum, SumAll As Double
        ' Same steps with the TextBox3 prefix. It refills the same For2FC table that GETFC used,
        ' which is already consumed by then.
        sql = "SELECT     EVP_Header_SetEvolution.hes_no, EVM_EvolutionHeader.hev_code, EVM_EvolutionHeader.hev_name, " & _
                                       "                      EVP_Header_SetEvolution.hes_weigth, EVP_Header_SetEvolution.hev_id, EVP_Header_SetEvolution.set_id, " & _
                                       "                      EVP_Header_SetEvolution.hev_target, EVP_Header_SetEvolution.hev_Detrail, EVP_Header_SetEvolution.hev_reason, " & _
                                       "                      EVP_Header_SetEvolution.hes_point " & _
                                       "FROM         EVP_Header_SetEvolution LEFT OUTER JOIN " & _
                                       "                     EVM_EvolutionHeader ON EVP_Header_SetEvolution.hev_id = EVM_EvolutionHeader.hev_id " & _
                                       "where EVP_Header_SetEvolution.set_id = " & Dsetid & "  and EVM_EvolutionHeader.hev_code like '" & Replace(TextBox3.Text, "'", "''") & "%'"
        Try
            dsfor.Tables("For2FC").Clear()

        Catch ex As Exception

        End Try

        dafor.GetDataset(dsfor, sql, "For2FC")
        size = dsfor.Tables("For2FC").Rows.Count

        If size = 0 Then

            Ckmc = 1

        Else

            Ckmc = 0


        End If
        Graidstr1 = "" : Graidstr2 = "" : GraidstrToTal = ""

        Dim Cnt_Row As Integer = 1

        For Each drF As DataRow In dsfor.Tables("For2FC").Rows
            Graidstr1 = ""

            If Cnt_Row = dsfor.Tables("For2FC").Rows.Count Then

                Graidstr1 = "" & drF("hev_id") & ""
                GraidstrToTal = GraidstrToTal & Graidstr1

            Else
                Graidstr1 = "" & drF("hev_id") & "" & ","
                GraidstrToTal = GraidstrToTal & Graidstr1

            End If

            Cnt_Row = Cnt_Row + 1
        Next
        Sum = Val(GridEX1.GetValue(8)) * 3
        ' Uses column 7 as the share, so mcl equals column 7 times column 8 divided by 100 times
        ' the header count.
        SumAll = (Val(GridEX1.GetValue(7)) * Sum) / 100

        mcl = (SumAll / (size * 3))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Column 0 of the current grid row is the group id. Every EVM_SetEvolution row of that
        ' group is processed in turn.
        sql = "select * from EVM_SetEvolution where GroupsetsusID = " & GridEX1.GetValue(0) & " "

        Try
            dsfor.Tables("Forbig").Clear()

        Catch ex As Exception

        End Try

        dafor.GetDataset(dsfor, sql, "Forbig")

        For Each dbFor As DataRow In dsfor.Tables("Forbig").Rows

            ' Must be set before GETCC, GETFC and GETMC, whose queries filter on it.
            Dsetid = dbFor("set_id")
            Try
                ' Copies columns 9, 8, 4 and 14 of the grid row into set_s1 to set_s4 of this set.
                ' Cell values are concatenated straight into the statement.
                cmdsqlStr = " update  EVM_SetEvolution set set_s1 = " & GridEX1.GetValue(9) & _
                                                          ",set_s2 = " & GridEX1.GetValue(8) & _
                                                          ",set_s3 = " & GridEX1.GetValue(4) & _
                                                          ",set_s4 = " & GridEX1.GetValue(14) & _
                                                          " where set_id = " & dbFor("set_id") & " "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception

                MsgBox("Eror 1.ส่งค่าไปที่ อัตราส่วนหลักของแบบฟอร์ม 4 อัตตรา time,compre,kpi,ส่วน4")
            End Try

            ' Each GET call rebuilds GraidstrToTal, so its update has to follow before the next
            ' call.
            Call GETCC()

            If Ckcc = 1 Then
                MsgBox("กรุณา ตรวจสอบรหัสหัว CC ของแบบฟอร์มรหัส = " & dbFor("set_code") & " ")
                ' Leaving here ends the whole loop. Sets handled earlier, and this set's set_s
                ' columns, stay updated, while later sets are not touched.
                Exit Sub

            Else
                Try
                    ' Gives every matching CC header of this set the same weight ccl.
                    cmdsqlStr = " update  EVP_Header_SetEvolution set hes_weigth = " & ccl & " where hev_id in( " & GraidstrToTal & _
                                                           " ) and set_id = " & dbFor("set_id") & ""
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Eror 2.CCl")

                End Try
            End If

            ' FC is handled after CC; a missing FC prefix still leaves the CC weights already
            ' written.
            Call GETFC()

            If CkFc = 1 Then
                MsgBox("กรุณา ตรวจสอบรหัสหัว FC ของแบบฟอร์มรหัส = " & dbFor("set_code") & " ")
                Exit Sub

            Else
                Try
                    cmdsqlStr = " update  EVP_Header_SetEvolution set hes_weigth = " & fcl & " where hev_id in( " & GraidstrToTal & _
                                                           " ) and set_id = " & dbFor("set_id") & ""
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Eror 2FC.CCl")

                End Try
            End If
            ' MC comes last, using the list just rebuilt by GETMC.
            Call GETMC()

            If Ckmc = 1 Then
                MsgBox("กรุณา ตรวจสอบรหัสหัว MC ของแบบฟอร์มรหัส = " & dbFor("set_code") & " ")
                Exit Sub

            Else
                Try
                    ' Gives every matching MC header of this set the weight mcl.
                    cmdsqlStr = " update  EVP_Header_SetEvolution set hes_weigth = " & mcl & " where hev_id in( " & GraidstrToTal & _
                                                           " ) and set_id = " & dbFor("set_id") & ""


                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Eror 2MC.CCl")

                End Try
            End If

        Next

    End Sub

End Class
