' Saves the form's text boxes, two combo values and a date into every row of Tn_ftfy1text each
' time TextBox15, 16, 17 or 18 changes, and reloads grids, counts and person lists when the year
' selector ccmYear1 changes. Each of the four save handlers runs three updates in a fixed order,
' each on a fresh connExecute that begins and commits its own transaction: the ten t columns, then
' tt1, then tl1–tl7 with c3 and c2, with adddbtl called between the second and third. The form
' field chktext, shared by all four handlers, chooses between filling only rows whose column is
' still null and overwriting every row. Every step swallows its own exceptions, so a failed step
' does not stop the later ones, and unlocktool runs at the end whatever happened.
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; the numeric c3 and the converted date c2 are built without it.
    ''' </summary>
    Private Function QuoteSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Raised on every change to TextBox15's text, including changes made in code, so each
    ''' keystroke repeats the full save; the confirmation shows only for a save that no text box
    ''' started. TextBox16, 17 and 18 run the same steps, so a change to one handler must be copied to the other three.
    ''' </summary>
    Private Sub TextBox15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged
        Dim ssql As String
        ' The steps share the form-level cExecute field, so each step replaces it with a new
        ' instance and commits on its own; an earlier step's commit stands even if a later step
        ' throws.
        cExecute = New connExecute
        ' Trace on a table with one row whose t1 is null: chktext is 0, the filtered update
        ' touches 1 row, chktext becomes 2, and every later change in any of the four boxes takes
        ' the Else branch.
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                ' With chktext = 0 only rows whose t1 is still null are written, so a row that
                ' already holds texts keeps them; once this fills a row, chktext is 2.
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' ExecuteNonQuery's row count is the only thing that moves chktext off 0; while
                ' chktext is 0 and no row has a null t1, the count is 0 and the t columns are left
                ' as they are.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                ' No WHERE clause, so every row of Tn_ftfy1text receives the same ten values; the
                ' row count is not checked and chktext keeps its value.
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        ' A new connExecute for the tt1 step, since the previous instance's transaction has
        ' already been committed or abandoned in the Catch.
        cExecute = New connExecute
        ' Reads chktext after the first step may have set it, so on the change that first fills
        ' t1, this step already overwrites tt1 in every row rather than only where tt1 is null.
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                ' Unlike the t1 step, this step never changes chktext, so filling a null tt1 does
                ' not switch later changes to the overwrite branch.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' where tt1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                ' Overwrites tt1 in every row with TextBox7's text, even when that text is empty.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        Try

            ' adddbtl runs after the t and tt1 writes and before the tl/c write; any exception it
            ' throws is discarded so the last update still runs.
            adddbtl()

        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Try
            cExecute.BeginTransaction()
            ' Always overwrites every row, whatever chktext holds. c3 is spliced in unquoted as a
            ' number, so if MultiColumnCombo3.Value renders as empty text the statement cannot
            ' run, the exception is swallowed, and tl1–tl7 and c2 are not saved on that change.
            ssql = "Update  Tn_ftfy1text set tl1 =  '" & QuoteSql(TextBox9.Text) & "' ,tl2 =  '" & QuoteSql(TextBox28.Text) & "',tl3 =  '" & QuoteSql(TextBox21.Text) & "',tl4 =  '" & QuoteSql(TextBox20.Text) & "',tl5 =  '" & QuoteSql(TextBox22.Text) & "',tl6 =  '" & QuoteSql(TextBox23.Text) & "',tl7 =  '" & QuoteSql(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CalendarCombo2.Text) & "' "
            cExecute.sqlStr = ssql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
            ' Reached only when the commit above did not throw, so the message never appears after
            ' a failed last step; earlier steps' failures are not reflected in it.
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")
        Catch ex As Exception
        End Try
        ' Runs after every save attempt, including ones where all three updates failed.
        unlocktool()
    End Sub


    ''' <summary>
    ''' Identical to TextBox15_TextChanged; TextBox16 feeds t4, but each change still rewrites all
    ''' ten t columns, tt1 and the tl/c columns from the current contents of every box.
    ''' </summary>
    Private Sub TextBox16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.TextChanged
        Dim ssql As String
        cExecute = New connExecute

        ' chktext is the same form field the other three handlers test, so a fill made through any
        ' one of them switches this handler to the overwrite branch too.
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' Sets chktext to 2 only when at least one null-t1 row was filled; a value of 0
                ' afterwards means the next change retries the filtered update.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        cExecute = New connExecute
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' where tt1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                ' Without a WHERE clause every row gets TextBox7's text.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If
        Try

            ' Same position in the sequence as in the TextBox15 handler: after tt1, before the
            ' tl/c update.
            adddbtl()

        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Try
            cExecute.BeginTransaction()
            ' Same all-rows update as the TextBox15 handler; the same empty-combo case makes this
            ' step throw and save nothing.
            ssql = "Update  Tn_ftfy1text set tl1 =  '" & QuoteSql(TextBox9.Text) & "' ,tl2 =  '" & QuoteSql(TextBox28.Text) & "',tl3 =  '" & QuoteSql(TextBox21.Text) & "',tl4 =  '" & QuoteSql(TextBox20.Text) & "',tl5 =  '" & QuoteSql(TextBox22.Text) & "',tl6 =  '" & QuoteSql(TextBox23.Text) & "',tl7 =  '" & QuoteSql(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CalendarCombo2.Text) & "' "
            cExecute.sqlStr = ssql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
            ' The sender check decides whether the message shows, so calling this handler directly
            ' with a sender that is not a TextBox produces the confirmation after a successful
            ' commit.
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")
        Catch ex As Exception
        End Try
        unlocktool()
    End Sub

    ''' <summary>
    ''' Identical to TextBox15_TextChanged; TextBox17 feeds t3, and because TextChanged also fires
    ''' on code-made changes, loading text into this box triggers a full save.
    ''' </summary>
    Private Sub TextBox17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.TextChanged
        Dim ssql As String
        cExecute = New connExecute
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' Same switch of the shared chktext as in the other handlers; once 2, it is not
                ' reset anywhere in these handlers.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        cExecute = New connExecute
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' where tt1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        Try

            ' adddbtl's exceptions are discarded here as in the other handlers.
            adddbtl()

        Catch ex As Exception

        End Try

        cExecute = New connExecute
        Try
            cExecute.BeginTransaction()
            ssql = "Update  Tn_ftfy1text set tl1 =  '" & QuoteSql(TextBox9.Text) & "' ,tl2 =  '" & QuoteSql(TextBox28.Text) & "',tl3 =  '" & QuoteSql(TextBox21.Text) & "',tl4 =  '" & QuoteSql(TextBox20.Text) & "',tl5 =  '" & QuoteSql(TextBox22.Text) & "',tl6 =  '" & QuoteSql(TextBox23.Text) & "',tl7 =  '" & QuoteSql(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CalendarCombo2.Text) & "' "
            cExecute.sqlStr = ssql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
            ' Shown only when the commit above did not throw.
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")
        Catch ex As Exception
        End Try
        unlocktool()
    End Sub

    ''' <summary>
    ''' Identical to TextBox15_TextChanged; TextBox18 feeds t2, and each keystroke runs all three
    ''' updates and adddbtl again.
    ''' </summary>
    Private Sub TextBox18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox18.TextChanged
        Dim ssql As String
        cExecute = New connExecute

        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' chktext moves to 2 only if this filtered update touched at least one row.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & QuoteSql(TextBox19.Text) & "' ,t2 =  '" & QuoteSql(TextBox18.Text) & "',t3 =  '" & QuoteSql(TextBox17.Text) & "',t4 =  '" & QuoteSql(TextBox16.Text) & "',t5 =  '" & QuoteSql(TextBox15.Text) & "',t6 =  '" & QuoteSql(TextBox10.Text) & "',t7 =  '" & QuoteSql(TextBox11.Text) & "',t8 =  '" & QuoteSql(TextBox12.Text) & "',t9 =  '" & QuoteSql(TextBox13.Text) & "',t10 =  '" & QuoteSql(TextBox14.Text) & "'"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        cExecute = New connExecute
        If chktext = 0 Then
            Try
                cExecute.BeginTransaction()
                ' Filled only where tt1 is still null, because chktext was still 0 when this step
                ' started.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' where tt1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        Else
            Try
                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set tt1 =  '" & QuoteSql(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If

        Try

            adddbtl()

        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Try
            cExecute.BeginTransaction()
            ' Overwrites tl1–tl7, c3 and c2 in every row on each change, independent of chktext.
            ssql = "Update  Tn_ftfy1text set tl1 =  '" & QuoteSql(TextBox9.Text) & "' ,tl2 =  '" & QuoteSql(TextBox28.Text) & "',tl3 =  '" & QuoteSql(TextBox21.Text) & "',tl4 =  '" & QuoteSql(TextBox20.Text) & "',tl5 =  '" & QuoteSql(TextBox22.Text) & "',tl6 =  '" & QuoteSql(TextBox23.Text) & "',tl7 =  '" & QuoteSql(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CalendarCombo2.Text) & "' "
            cExecute.sqlStr = ssql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")
        Catch ex As Exception
        End Try
        ' unlocktool is called after every change to TextBox18, saved or not.
        unlocktool()
    End Sub

    Private Sub XpGradientPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles XpGradientPanel1.Paint

    End Sub

    ''' <summary>
    ''' Reloads the form's data for the newly chosen year. The calls have no error handling, so an
    ''' exception in any of them leaves the rest unrun and Button12 in its earlier state.
    ''' </summary>
    Private Sub ccmYear1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccmYear1.ValueChanged
        Button4.Enabled = True
        ' Now includes the time of day, so both calendars are set to the current date and time,
        ' not midnight.
        CalendarCombo1.Value = Now
        CalendarCombo3.Value = Now
        ' Grid, count, pattern and person loads run in this order with each call returning before
        ' the next starts.
        getgrid2()

        gridcount()

        patenrsub()

        gridperson()

        getpo()

        counttotal()
        ' b1 becomes "S" only after counttotal returns, so it is not yet "S" while the loads above
        ' run.
        b1 = "S"

        Button4.Enabled = True

        person1()
        person2()
        person3()
        personaa()
        person33()

        ' Enabled last, only when every load above has returned without throwing.
        Button12.Enabled = True


    End Sub

End Class
