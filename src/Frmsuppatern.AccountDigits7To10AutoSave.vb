' Saves the form's text boxes to the Tn_ftfy1text table each time one of TextBox11 to TextBox14
' changes. Each handler runs the same chain: it writes t1–t10, then tt1, calls adddbtl, writes
' tl1–tl7 with c3 and c2, and finally calls unlocktool. The chktext value, read by all four
' handlers, chooses between updates limited to rows whose t1 or tt1 is null and updates of every
' row. The first filtered t update that touches a row sets chktext to 2 for all four handlers.
' Each of the three update groups uses a fresh connExecute in cExecute, called in the order
' BeginTransaction, sqlStr, cmdConnection, Transaction, ExecuteNonQuery, CommitTransaction.
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal; for example O'Neil
    ''' becomes O''Neil. Only the text values pass through here, while c3 and c2 are concatenated
    ''' without it.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' TextChanged fires on every keystroke and on any change to Text made in code. Each character
    ''' typed here rewrites all the saved fields and runs adddbtl; the confirmation, and the error of
    ''' the last update, show only for a save that no text box started (Data_Save). The
    ''' handlers for TextBox12, 13 and 14 repeat this body exactly, so a change here must be made in
    ''' all four.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        ' A new connExecute replaces the one in cExecute before each of the three update groups,
        ' so no statement reuses the object of the one before.
        cExecute = New connExecute
        ' With chktext = 0, the WHERE t1 is null clause leaves alone any row whose t1 is already
        ' set. Once it has filled a row, chktext is 2 and later keystrokes write that row.
        If chktext = 0 Then
            Try

                cExecute.BeginTransaction()
                ' The closing quote of t10 runs straight into where, and SQL still reads these as
                ' separate tokens. The filter limits the write to rows with a null t1, so a row
                ' already filled stays untouched while chktext is 0.
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' ExecuteNonQuery gives the number of rows changed. If no row has a null t1 it
                ' returns 0, so chktext stays 0, nothing is written and the next keystroke tries
                ' the filtered update again.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()


            Catch ex As Exception
                ' Only errors from the filtered update are shown; the unfiltered branch below
                ' drops its errors silently.
                MsgBox(ex.Message)

            End Try
        Else
            Try

                cExecute.BeginTransaction()
                ' With no WHERE clause this writes the same ten values into every row of
                ' Tn_ftfy1text.
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()


            Catch ex As Exception

            End Try
        End If

        cExecute = New connExecute
        ' chktext is read again after the t update. On the keystroke whose filtered update just
        ' set it to 2, tt1 therefore goes through the unfiltered branch below rather than the null
        ' check.
        If chktext = 0 Then
            Try

                cExecute.BeginTransaction()
                ' While chktext is 0, tt1 is written only where it is still null. Errors from both
                ' tt1 branches are discarded.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' where tt1 is null "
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
                ' No WHERE clause, so every row gets TextBox7's text.
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()

            Catch ex As Exception

            End Try

        End If

        Try

            ' adddbtl runs after t and tt are written and before the tl group. Its exception is
            ' shown here, but the tl update and unlocktool still run.
            Call adddbtl()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        cExecute = New connExecute
        Dim sqlst As String

        Try

            ' The transaction is begun before the SQL string is built, so an exception while
            ' building it leaves CommitTransaction unreached.
            cExecute.BeginTransaction()

            ' c3 is inserted without quotes, so MultiColumnCombo3.Value must render as a number,
            ' and a Nothing value concatenates as an empty string that makes the statement fail.
            ' CDate throws when CalendarCombo2's text is not a date, and then none of tl1–tl7, c3
            ' or c2 is written. With no WHERE clause, every row is updated.
            sqlst = "Update  Tn_ftfy1text set tl1 =  '" & SqlQuote(TextBox9.Text) & "' ,tl2 =  '" & SqlQuote(TextBox28.Text) & "',tl3 =  '" & SqlQuote(TextBox21.Text) & "',tl4 =  '" & SqlQuote(TextBox20.Text) & "',tl5 =  '" & SqlQuote(TextBox22.Text) & "',tl6 =  '" & SqlQuote(TextBox23.Text) & "',tl7 =  '" & SqlQuote(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CDate(CalendarCombo2.Text)) & "' "
            cExecute.sqlStr = sqlst
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

            ' TypeOf Nothing Is TextBox is False. A call passing Nothing or any non-TextBox sender
            ' therefore shows the confirmation, while a typed keystroke, whose sender is the
            ' TextBox, saves silently.
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")


        Catch ex As Exception
            ' The same sender test applies here: errors from the tl update reach the user only
            ' when the save was not started by a text box.
            If Not TypeOf sender Is TextBox Then MsgBox(ex.Message)

        End Try
        ' unlocktool sits outside every Try, so it runs after each save, including one whose
        ' updates failed.
        Call unlocktool()

    End Sub

    ''' <summary>
    ''' Runs the same chain as TextBox11_TextChanged with two differences: an exception from adddbtl
    ''' is discarded rather than shown, and an error from the tl update is never shown, whatever the
    ''' sender. Only the filtered t update reports errors.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        cExecute = New connExecute
        If chktext = 0 Then
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' chktext is read by all four handlers, so once any of them fills a null row here,
                ' every handler switches to the unfiltered updates.
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()


            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        Else
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'"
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' where tt1 is null "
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()

            Catch ex As Exception

            End Try

        End If


        Try

            ' Unlike in the TextBox11 handler, an exception from adddbtl is swallowed without any
            ' message.
            Call adddbtl()
        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Dim sqlst As String
        Try

            cExecute.BeginTransaction()

            sqlst = "Update  Tn_ftfy1text set tl1 =  '" & SqlQuote(TextBox9.Text) & "' ,tl2 =  '" & SqlQuote(TextBox28.Text) & "',tl3 =  '" & SqlQuote(TextBox21.Text) & "',tl4 =  '" & SqlQuote(TextBox20.Text) & "',tl5 =  '" & SqlQuote(TextBox22.Text) & "',tl6 =  '" & SqlQuote(TextBox23.Text) & "',tl7 =  '" & SqlQuote(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CDate(CalendarCombo2.Text)) & "' "
            cExecute.sqlStr = sqlst
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

            ' Only the confirmation depends on sender. The Catch below is empty, so a failed tl
            ' update gives no feedback here.
            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")


        Catch ex As Exception

        End Try

        Call unlocktool()

    End Sub

    ''' <summary>
    ''' Same chain as TextBox12_TextChanged, with the same differences from the TextBox11 handler:
    ''' adddbtl and tl errors are swallowed, and only filtered t errors are shown.
    ''' </summary>
    Private Sub TextBox13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        cExecute = New connExecute
        If chktext = 0 Then
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()


            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        Else
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'"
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' where tt1 is null "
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()

            Catch ex As Exception

            End Try

        End If


        Try

            Call adddbtl()
        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Dim sqlst As String
        Try

            cExecute.BeginTransaction()

            ' The same preconditions as in the TextBox11 handler apply: c3 must render as a number
            ' and CalendarCombo2 must hold a parseable date. Otherwise the tl group is skipped
            ' without a message.
            sqlst = "Update  Tn_ftfy1text set tl1 =  '" & SqlQuote(TextBox9.Text) & "' ,tl2 =  '" & SqlQuote(TextBox28.Text) & "',tl3 =  '" & SqlQuote(TextBox21.Text) & "',tl4 =  '" & SqlQuote(TextBox20.Text) & "',tl5 =  '" & SqlQuote(TextBox22.Text) & "',tl6 =  '" & SqlQuote(TextBox23.Text) & "',tl7 =  '" & SqlQuote(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CDate(CalendarCombo2.Text)) & "' "
            cExecute.sqlStr = sqlst
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")

        Catch ex As Exception

        End Try
        Call unlocktool()

    End Sub

    ''' <summary>
    ''' Matches TextBox13_TextChanged apart from the control it handles. A character typed in
    ''' TextBox14 reaches t10 through the same t update.
    ''' </summary>
    Private Sub TextBox14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        cExecute = New connExecute
        If chktext = 0 Then
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'where t1 is null "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                If cExecute.ExecuteNonQuery() > 0 Then chktext = 2
                cExecute.CommitTransaction()


            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        Else
            Try

                cExecute.BeginTransaction()
                sql = "Update  Tn_ftfy1text set t1 =  '" & SqlQuote(TextBox19.Text) & "' ,t2 =  '" & SqlQuote(TextBox18.Text) & "',t3 =  '" & SqlQuote(TextBox17.Text) & "',t4 =  '" & SqlQuote(TextBox16.Text) & "',t5 =  '" & SqlQuote(TextBox15.Text) & "',t6 =  '" & SqlQuote(TextBox10.Text) & "',t7 =  '" & SqlQuote(TextBox11.Text) & "',t8 =  '" & SqlQuote(TextBox12.Text) & "',t9 =  '" & SqlQuote(TextBox13.Text) & "',t10 =  '" & SqlQuote(TextBox14.Text) & "'"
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' where tt1 is null "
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
                sql = "Update  Tn_ftfy1text set tt1 =  '" & SqlQuote(TextBox7.Text) & "' "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()

            Catch ex As Exception

            End Try

        End If


        Try

            ' adddbtl failures are discarded here, as in the TextBox12 and TextBox13 handlers.
            Call adddbtl()
        Catch ex As Exception

        End Try


        cExecute = New connExecute
        Dim sqlst As String
        Try

            cExecute.BeginTransaction()

            sqlst = "Update  Tn_ftfy1text set tl1 =  '" & SqlQuote(TextBox9.Text) & "' ,tl2 =  '" & SqlQuote(TextBox28.Text) & "',tl3 =  '" & SqlQuote(TextBox21.Text) & "',tl4 =  '" & SqlQuote(TextBox20.Text) & "',tl5 =  '" & SqlQuote(TextBox22.Text) & "',tl6 =  '" & SqlQuote(TextBox23.Text) & "',tl7 =  '" & SqlQuote(TextBox24.Text) & "',c3 =  " & MultiColumnCombo3.Value & ",c2 =  '" & ConvertDate(CDate(CalendarCombo2.Text)) & "' "
            cExecute.sqlStr = sqlst
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

            If Not TypeOf sender Is TextBox Then MsgBox("บันทึกเรียบร้อย")

        Catch ex As Exception

        End Try

        ' Reached on every path, including failed updates, since it lies outside all the Try
        ' blocks.
        Call unlocktool()
    End Sub

End Class
