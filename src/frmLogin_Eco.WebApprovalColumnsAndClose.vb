' Gives the login form one-time schema setup and shutdown handling. code3870web and
' code3870webpass each send a fixed list of ALTER TABLE ... ADD statements through the shared
' cExecute object, one statement per Try block, so a failing statement never stops the ones after
' it. Running either routine again leaves the tables as they are, because each re-add fails on the
' existing column and is caught. Closing the form resets the shared Loggg flag, while Button2
' releases the fingerprint engine's cache and then ends the application.
Imports System.Security.Cryptography
Imports System.Data.SqlClient

Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fingerprint engine ActiveX control; WithEvents lets Handles clauses on this form bind to its
    ''' events, and Button2_Click frees its cache and disposes it on exit.
    ''' </summary>
    Public WithEvents ZKFPEngX1 As AxZKFPEngXControl.AxZKFPEngX
    ''' <summary>
    ''' Handle of the fingerprint cache database that Button2_Click passes to FreeFPCacheDB; it
    ''' stays 0 unless other code on the form assigns it.
    ''' </summary>
    Dim fpcHandle As Integer

    ''' <summary>
    ''' Runs on every close of the form, whichever way it closes, so Loggg never keeps a value set
    ''' while the form was open.
    ''' </summary>
    Private Sub frmLogin_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Loggg = "no"
    End Sub

    ''' <summary>
    ''' Adds missing columns to TN_Icom and TN_RQweb. Each ALTER has its own Try so one failure does
    ''' not stop the rest, usually when the column already exists. That makes repeated runs
    ''' harmless. For TN_Icom, other errors, such as a lost connection or missing ALTER rights, are
    ''' shown in a message. For TN_RQweb they are swallowed the same way as an existing column, so
    ''' that table can end up without some columns and no message is shown.
    ''' </summary>
    Private Sub code3870web()
        Try
            ' The filtered Catch below matches only SQL Server error number 2705, which the server
            ' raises when the column name already exists, so a repeat run is silent here while
            ' other failures fall through to the general Catch.
            cmdsqlStr = " ALTER TABLE  TN_Icom  Add  dateevo    numeric    NULL"
            ' Each step uses the same three calls in this order: the statement text goes into
            ' cExecute.sqlStr first, then cmdConnection and ExecuteNonQuery are called, so the
            ' text must be set before the other two calls.
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As SqlException When ex.Number = 2705
        Catch ex As Exception
            ' Only this TN_Icom step reports errors; every TN_RQweb and TN_TrainPerson step below
            ' has an empty Catch.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        Try
            ' From here on every step targets TN_RQweb, and each empty Catch hides both the
            ' existing-column case and any real failure, so a missing column shows up only later,
            ' when a query uses it.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Type_CourseID   numeric  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' The same column is added again further down; once this step has created it, that
            ' later step hits the existing-column error and its empty Catch absorbs it.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add importtantID    numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Companyid    numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Patern_Date and Patern_End are the two datetime columns in the first group; the
            ' columns added before them are numeric.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Patern_Date    datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Patern_End   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Organize_ID    numeric  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add InstitueTrainID  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Prof_id    numeric  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Repeats the importtantID add from earlier; with the column already present this
            ' raises the existing-column error and the empty Catch absorbs it, so its result does
            ' not change the table.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add importtantID  numeric  NULL    "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' b1 to b4 are added as float with no NULL or NOT NULL clause, so their nullability
            ' follows the server and session defaults, unlike the other columns here, which state
            ' NULL.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add b1   float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add b2    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add b3    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add b4    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' R1 starts the set of columns that code3870webpass also adds to TN_TrainPerson, with
            ' the same types: R1, RQ bits, Ap text, hour1, dayt1, Personf numerics, dApq datetimes
            ' and ap111.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add R1    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' RQ1, RQ0, RQ2 and RQ02 are nullable bit columns, so each can hold 1, 0 or NULL;
            ' existing rows get NULL when a column is added.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add RQ1   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add RQ0   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add RQ2   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add RQ02   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Ap1, Ap2, Ap02 and Ap0 are varchar(1000), and their suffixes 1, 2, 02 and 0 match
            ' the RQ bit columns just above.
            cmdsqlStr = " ALTER TABLE  TN_RQweb   Add Ap1    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb   Add Ap2   varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb   Add Ap02    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb   Add Ap0    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' The Apq bit columns are added only to TN_RQweb; code3870webpass adds no Apq bits to
            ' TN_TrainPerson, only the dApq datetimes.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Apq0    bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Apq1    bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' hour1 and dayt1 are stored as varchar(100), not as time or datetime, so whatever
            ' reads them gets text.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add hour1    varchar (100)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add dayt1    varchar (100)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Personf1  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Apq02    bit NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Apq2    bit NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Each dApq datetime column carries the same suffix as one Apq bit column: 2, 1, 02
            ' and 0.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add dApq2   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add dApq1   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add dApq02   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add dApq0   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Personf01 and Personf02 follow Personf1 as nullable numeric columns, added in the
            ' same order in both routines.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Personf01  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Personf02  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Last column in the list; new columns for TN_RQweb go after this block, each in its
            ' own Try so an earlier failure cannot skip them.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add ap111    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds approval-related columns to TN_TrainPerson in the same order and with the same types as
    ''' their TN_RQweb counterparts; every step has an empty Catch, so no error is shown here,
    ''' whether the column already exists or the statement fails for another reason.
    ''' </summary>
    Private Sub code3870webpass()
        Try
            ' Same set-text, cmdConnection, ExecuteNonQuery sequence as in code3870web, using the
            ' shared cmdsqlStr and cExecute objects.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add R1    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add RQ1   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add RQ0   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add RQ2   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add RQ02   bit  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' The Ap text columns are varchar(1000) here too, so values copied between TN_RQweb
            ' and TN_TrainPerson fit without truncation.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson   Add Ap1    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson   Add Ap2   varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson   Add Ap02    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson   Add Ap0    varchar (1000)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' hour1 and dayt1 use varchar(100) here as well, matching TN_RQweb.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add hour1    varchar (100)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dayt1    varchar (100)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Personf1  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' The four dApq datetime columns follow in the same suffix order as in TN_RQweb: 2, 1,
            ' 02, 0.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dApq2   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dApq1   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dApq02   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dApq0   datetime  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            ' Personf01 and Personf02 mirror the numeric columns of the same names in TN_RQweb.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Personf01  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Personf02  numeric  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            ' Final column; like every step in this routine, a failure here ends silently.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add ap111    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exit button: releases the fingerprint resources and then terminates the whole application,
    ''' not just this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The empty Catch means a failure during cleanup, such as a control that was never
        ' created, still lets the exit below happen.
        Try
            ' Frees the cache database identified by fpcHandle; this must run before Dispose,
            ' since the call goes through the control being disposed.
            ZKFPEngX1.FreeFPCacheDB(fpcHandle)
            ' Disposes the ActiveX control once its cache is freed, before the process ends.
            ZKFPEngX1.Dispose()
        Catch
        End Try
        End
    End Sub
End Class
