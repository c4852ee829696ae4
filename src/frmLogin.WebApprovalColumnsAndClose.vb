' Adds schema-upgrade routines and closing behaviour to the login form. Two routines each issue a
' series of ALTER TABLE ... ADD statements through the shared cExecute object, one statement per
' Try block. Each block stores the text in the cmdsqlStr field, assigns it to cExecute.sqlStr,
' then calls cmdConnection and ExecuteNonQuery in that order. code3870web adds columns to TN_Icom
' and TN_RQweb. code3870webpass adds to TN_TrainPerson some of the same columns, with the same
' names and types, but not TN_RQweb's Apq bit columns, b1 to b4, the ID columns or the Patern
' dates. Closing the form, through Button2 or any other route, runs the Closed handler, which sets
' Loggg to "no".
Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once the form has closed by any route, including Button2 and the window's own close
    ''' box, and sets the Loggg field to "no".
    ''' </summary>
    Private Sub frmLogin_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Loggg = "no"
    End Sub

    ''' <summary>
    ''' Adds the nullable request and approval columns to TN_RQweb, plus one column to TN_Icom. Each
    ''' ALTER has its own Try, so a failing statement skips only that column and the rest still run.
    ''' Running it again on an upgraded database is therefore harmless: each add of an existing
    ''' column raises an error that its Catch passes over. Blocks do not depend on one another, so
    ''' they can be reordered. For TN_Icom, any other error, such as a connection or permission
    ''' failure, is shown in a message; for TN_RQweb it is passed over the same way, and the method
    ''' reports nothing to its caller.
    ''' </summary>
    Private Sub code3870web()
        ' The two Catch clauses are tried in order. A SqlException whose Number matches the filter
        ' is dropped silently; anything else falls to the general Catch, whose message box blocks
        ' this thread until dismissed, after which the TN_RQweb blocks still run. Putting the
        ' general Catch first would make every error, including the filtered one, show a message.
        Try
            ' A numeric column with no precision or scale takes SQL Server's default of
            ' numeric(18,0), so dateevo holds whole numbers only; a fractional value written later
            ' is rounded to an integer.
            cmdsqlStr = " ALTER TABLE  TN_Icom  Add  dateevo    numeric    NULL"
            ' The statement reaches cExecute only through its sqlStr property, so it must be
            ' assigned before cmdConnection and ExecuteNonQuery in every block. cmdsqlStr is a
            ' field, not a local, so after the method returns it still holds the last statement
            ' tried.
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As System.Data.SqlClient.SqlException When ex.Number = 2705
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        ' From here on every Catch is empty. If the connection is lost or TN_RQweb does not exist,
        ' each remaining statement fails in turn, with no message and nothing to show for it
        ' afterwards.
        Try
            ' Type_CourseID, Companyid, Organize_ID, InstitueTrainID, Prof_id and importtantID are
            ' plain numeric. Like dateevo, they become numeric(18,0), integer values of up to 18
            ' digits.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add Type_CourseID   numeric  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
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
            ' Patern_Date and Patern_End are datetime, whose range and roughly 3 ms precision are
            ' narrower than .NET DateTime. DateTime.MinValue, for example, cannot be stored in
            ' them.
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
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add importtantID  numeric  NULL    "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' Unlike the other adds, b1 to b4 state no NULL, so their nullability comes from the
        ' connection's ANSI null default setting. If that setting made a column NOT NULL on a
        ' table that already has rows, the ALTER would fail and the empty Catch would hide it.
        Try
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
            ' R1 and the Ap columns are varchar(1000), which is non-Unicode, so characters outside
            ' the database code page are lost. Values longer than 1000 characters are normally
            ' rejected on insert or update rather than cut short.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add R1    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            ' RQ0, RQ1, RQ2 and RQ02 are nullable bits, so each has three states. Existing rows
            ' start at null, and writes set 0 or 1.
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
            ' Apq0, Apq1, Apq02 and Apq2 are further nullable bits. The dApq datetime columns
            ' added below use the same suffixes.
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
            ' hour1 and dayt1 are text, not time or date types. The database does no format or
            ' range check on them, and they sort by character, so "9" sorts after "10".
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
            ' Personf1, and Personf01 and Personf02 below, get the same numeric(18,0) default as
            ' the ID columns.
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
            ' Every column added by this method is nullable or has no default. Rows already in
            ' TN_RQweb therefore get null in each new column, so readers have to handle DBNull.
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
            ' ap111 is the last add. Since nothing follows it, the method returns normally
            ' whatever happened to the earlier statements.
            cmdsqlStr = " ALTER TABLE  TN_RQweb  Add ap111    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds to TN_TrainPerson the R1, RQ, Ap, hour1, dayt1, Personf and dApq columns with the same
    ''' names and types as in TN_RQweb, so values copied between the two tables need no conversion.
    ''' Every Catch is empty, so an existing column, a missing table or a failed connection is
    ''' passed over and nothing is reported. Blocks are independent and can be rerun or reordered.
    ''' </summary>
    Private Sub code3870webpass()
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add R1    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            ' As in TN_RQweb, these bits start at null on rows already in TN_TrainPerson.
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
            ' hour1 and dayt1 are varchar(100) here as in TN_RQweb. Matching sizes matter: if the
            ' TN_RQweb column were wider, longer values copied into this table would be rejected.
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
            ' TN_TrainPerson gets the dApq datetime columns but none of the Apq bit columns that
            ' TN_RQweb has.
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
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add ap111    varchar (1000)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Close raises the form's Closed event, so frmLogin_Closed runs and sets Loggg as well. No
    ''' other cleanup happens here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


End Class
