' Brings the connected database's schema up to the layout the rest of the program reads, by
' running a fixed sequence of DDL statements through one shared connExecute object. Each
' statement's failure is swallowed so the next one still runs. Statements that run on every
' backend come first. Then adoConn = 1 selects bracketed T-SQL with IDENTITY keys and Thai_CI_AS
' collation, while any other value calls frmLogin.UpdateSybase() and uses the DEFAULT
' autoincrement, MODIFY and RENAME dialect. After that the oldyear view is created, TN_Budget1 and
' TN_Budget2 are read into ds and, on adoConn = 1, dropped and recreated when empty, and finally
' the first TN_icom value decides whether the b111 to b1117 columns are added. Because steps are
' independent and failures are silent, a statement that cannot apply on one run, for example
' because its table does not exist yet, may apply on a later run.
Imports Excel = Microsoft.Office.Interop.Excel
Imports iAnywhere.Data.AsaClient
Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs every schema step in the fixed order below and returns nothing. The outcome is whatever
    ''' state the database is in afterward, so a caller cannot tell which statements succeeded. Each
    ''' block follows the same pattern: put the SQL in the shared field cmdsqlStr, copy it to
    ''' cExecute.sqlStr, call cmdConnection, then ExecuteNonQuery. Later code relies on cmdsqlStr
    ''' and cExecute keeping those values only until the next block overwrites them.
    ''' </summary>
    Private Sub addf()
        ' One connExecute instance is created here and reused by every block. Each block reassigns
        ' sqlStr before calling cmdConnection, so no statement text carries over from the previous
        ' block.
        cExecute = New connExecute()
        ' Every step has its own Try with an empty Catch. An ALTER ... ADD for a column that
        ' already exists, or a CREATE for a table or view that already exists, raises an error
        ' that is dropped, and execution moves on to the next step.
        Try
            ' TN_Planbudget is created only further down, in the adoConn = 1 and Sybase branches.
            ' On a database that lacks it, this ADD fails on the first run, the table is then
            ' created without Plan_n, and Plan_n is added only on a following run.
            cmdsqlStr = " ALTER TABLE  TN_Planbudget  Add Plan_n   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            ' Adds the same nullable float column to TN_TrainPersonAllow. That table is not
            ' created anywhere in this method, so it must already exist for this step to take
            ' effect.
            cmdsqlStr = " ALTER TABLE  TN_TrainPersonAllow  Add Plan_n   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            ' Nullable float, so existing TN_TrainPerson rows get NULL for pretest_point rather
            ' than failing a NOT NULL check.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add pretest_point   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            ' One row per personid with ss holding that person's row count. If TN_TrainPersonAllow
            ' has three rows for personid 7 and one for personid 9, the view returns (7, 3) and
            ' (9, 1). DISTINCT has no further effect because GROUP BY already makes personid
            ' unique. CREATE VIEW fails once the view exists, so the definition is never refreshed
            ' by later runs.
            cmdsqlStr = " CREATE VIEW vwTnAllow  AS select  distinct personid , COUNT(personid) as ss  " + _
                "FROM TN_TrainPersonAllow  group by personid "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Same statement as the pretest_point ADD above. Whichever of the two runs second
            ' finds the column already present, and its error is swallowed by the empty Catch.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add pretest_point   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try

            ' posttest_point is added as a nullable float, parallel to pretest_point, so old rows
            ' read NULL for both scores.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add posttest_point    float NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Out_time is stored as text (varchar 200), not datetime, so any code that compares it
            ' as a time works on the string form.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add  Out_time      varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Runs on every call, deleting every TN_TrainPerson row whose noapp equals that
            ' literal. The noapp column is only added further down. On a database where
            ' TN_TrainPerson lacks noapp, this DELETE fails on that run and succeeds on later
            ' ones.
            cmdsqlStr = " delete  from TN_TrainPerson where noapp = '55555'"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Adds Tiso to Tn_ftfy1text. That table is not created here, so the step only takes
            ' effect where the table already exists.
            cmdsqlStr = " ALTER TABLE  Tn_ftfy1text  Add Tiso  varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Converts PersonTrain_Point to float in place. Existing values are converted by the
            ' server. If any value cannot be converted, the statement fails and the column keeps
            ' its old type.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  ALTER COLUMN PersonTrain_Point    float  "

            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            ' opperatorpoint, Writepoint and Choicepoint are three separate nullable float score
            ' columns on TN_TrainPerson. They are added independently, so one failing does not
            ' stop the others.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add opperatorpoint    float NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Writepoint    float NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Choicepoint    float NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' TN_Vttopic has no COLLATE clauses, unlike most tables here, so its varchar columns
            ' take the database's default collation. The IDENTITY(1,1) key starts at 1 and steps
            ' by 1. This CREATE runs on every backend, but its bracketed T-SQL form matches the
            ' adoConn = 1 dialect used below.
            cmdsqlStr = " CREATE TABLE [TN_Vttopic](" + _
               "	[Vttopic_id] [numeric](18, 0) IDENTITY(1,1) NOT NULL," + _
               "	[Vttopic_name] [varchar](300) NULL," + _
               "	[Vttopic_name1] [varchar](300) NULL," + _
               "	[Vttopic_name2] [varchar](300) NULL," + _
               "	[Vttopic_N] [numeric](18, 0) NULL," + _
                "	[CompanyID] [numeric](18, 0) NULL," + _
                "	[Patern_ID] [numeric](18, 0) NULL," + _
               "	   CONSTRAINT [PK_TN_Vttopic] PRIMARY KEY CLUSTERED " + _
               "(" + _
               "	[Vttopic_id] " + _
               ")ON [PRIMARY]" + _
               ") ON [PRIMARY] "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' DocCode and DocName are nvarchar with Thai_CI_AS, so comparisons on them are
            ' case-insensitive and accent-sensitive under that collation. The IDENTITY DocID is
            ' the clustered primary key.
            cmdsqlStr = " CREATE TABLE [DOC_DocumentNameTr] (" + _
                "	[DocID] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                "	[DOCCode] [nvarchar] (50) COLLATE Thai_CI_AS NULL ," + _
                "	[DocName] [nvarchar] (100) COLLATE Thai_CI_AS NULL ," + _
                "	CONSTRAINT [PK_DOC_DocumentNameTr] PRIMARY KEY  CLUSTERED " + _
                "	(" + _
                "		[DocID]" + _
                "	)  ON [PRIMARY] " + _
                ") ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' bookapp, noapp and dateapp are added one by one. noapp is the column that the DELETE
            ' near the top filters on, so that DELETE only works once this step has succeeded on
            ' some earlier run.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add bookapp      varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add noapp     varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add dateapp    datetime  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' TN_Icom is created only inside the adoConn = 1 branch below. On a database that does
            ' not have it yet, point2 and chknewneed fail here on the first run and are added on
            ' the next one. No NULL keyword is given, so nullability follows the server's default
            ' for new columns.
            cmdsqlStr = " ALTER TABLE  TN_Icom  Add point2    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Icom  Add chknewneed    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' A single bit column on TAM_SETUPCompany. The table itself is never created in this
            ' method.
            cmdsqlStr = " ALTER TABLE  TAM_SETUPCompany  Add  smtpSendmailForTrainingCancel    bit"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Lasttraindate (datetime) and Lasttrain (numeric) are added as a pair of nullable
            ' columns to TN_Patern__Course.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Lasttraindate   datetime  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Lasttrain   numeric  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Retypes Patern_Hour to float so it can hold fractional hours. A failed conversion
            ' leaves the old type.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Hour    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Adds Tmp_PassNamee to TN_Tmppass. The spelling in the column name is what any reader
            ' of this column must use.
            cmdsqlStr = " ALTER TABLE  TN_Tmppass Add Tmp_PassNamee   varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Patern_Point is converted to float, like Patern_Hour above.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Point    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' The b1 to b18 conversions to float run before the steps that ADD b1 to b18 as
            ' numeric further down. On a database where those columns are missing, each ALTER
            ' COLUMN fails on the first run, the later ADD creates them as numeric, and only the
            ' next run turns them into float.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b2    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b3    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b4    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b5    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b6    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b7    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b8    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b9    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b10    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b11    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b12    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b13    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b14    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b15    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b16    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b17    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b18    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try
            ' Patern_Budget is converted to float, the last of the ALTER COLUMN conversions on
            ' TN_Patern__Course in this group.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Budget    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try


        Try

            ' In SQL Server, adding a nullable column with a DEFAULT and no WITH VALUES leaves
            ' existing rows NULL; only rows inserted later get 0. TN_SQweb is created only in the
            ' adoConn = 1 branch below, so on a fresh database this step takes effect on a later
            ' run.
            cmdsqlStr = " ALTER TABLE  TN_SQweb  Add cret  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Chkretrain gets the same DEFAULT 0 semantics as cret above: existing rows NULL, new
            ' rows 0.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Same statement as the Chkretrain ADD just above. It always finds the column present
            ' and its error is swallowed.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try

            ' reday (numeric) and redate (datetime) are independent nullable columns. Neither ADD
            ' depends on the other.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add reday  Numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add redate  datetime  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' daywrite is datetime while writeby, writeby6 and writeby7 are varchar(200) and
            ' writeby8 is numeric. Each is added in its own step.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add daywrite  datetime  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add writeby  varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add writeby6  varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add writeby7  varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add writeby8 Numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Resizes Patern_Name to varchar(249). Shrinking fails if any stored name is longer
            ' than 249 characters, in which case the column keeps its old size.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Name    varchar (249)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Uses MODIFY rather than ALTER COLUMN, the same form the Sybase branch below uses for
            ' TN_Budget. Whatever the backend, the Patern_Reason ALTER COLUMN to varchar(5000)
            ' that follows runs afterward.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  modify Patern_Reason    varchar (201)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Patern_descrition and Patern_Reason are widened to varchar(5000). Because this runs
            ' after the varchar(201) MODIFY attempt, a backend that accepts both ends with 5000
            ' for Patern_Reason.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_descrition    varchar (5000)  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Reason    varchar (5000)  NULL"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try

            ' Trainpasspoint is stored as varchar(20), not as a number, so any pass mark written
            ' to it is kept as text.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Trainpasspoint  varchar (20)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Checkby and Checkbyposi are two varchar(200) columns, each added in its own step.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Checkby  varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Checkbyposi  varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Adds a column literally named C as nullable varchar(30).
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add C varchar (30)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' pergg is a nullable numeric column on TN_Patern__Course.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add pergg Numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try


        Try

            ' Chkweb and Hweb are bit columns with DEFAULT 0 on TN_TrainPerson. Rows that exist
            ' when a column is added keep NULL there.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Chkweb  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Hweb  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Hwebnew is nullable varchar(200), added next to the Hweb flag.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Hwebnew  varchar (200)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' showweb, Ftfy1 and Ftfy2 are bit flags with DEFAULT 0 on TN_Patern__Course. As with
            ' cret, only rows inserted later receive the 0.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add showweb  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Ftfy1  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Ftfy2  bit  default 0  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' F12 is a nullable numeric column, added before the b-series columns.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add F12  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' b1 through b18 are added as numeric here. Each one is converted to float by its
            ' ALTER COLUMN above only when addf runs again, so for one run after a column first
            ' appears it still holds numeric values.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b2  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b3  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b4  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b5  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b6  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b7  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b8  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b9  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b10 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b11  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b12  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b13  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b14 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b15  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b16 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b17 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b18 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' bid is a nullable numeric column added alongside the b-series.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add bid numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Stastusposi is explicitly nullable bit with no default, so every existing and new
            ' row is NULL until set.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Stastusposi bit  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' mixsee follows the DEFAULT 0 bit pattern of showweb.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add mixsee  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Comeout is a nullable bit on TN_Professor with no default.
            cmdsqlStr = " ALTER TABLE  TN_Professor  Add Comeout bit  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' one12 on TN_TrainpersonAllow. Whether this name matches TN_TrainPersonAllow above
            ' depends on the database's identifier case sensitivity.
            cmdsqlStr = " ALTER TABLE  TN_TrainpersonAllow  Add one12  Numeric   NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' oy is added to TN_Budget2, TN_Budget1 and TN_Budget as plain Numeric. The Sybase
            ' branch later changes it to numeric(30,0) on all three, and the SQL Server recreate
            ' of TN_Budget1 and TN_Budget2 defines it as numeric(18,0).
            cmdsqlStr = " ALTER TABLE  TN_Budget2  Add oy  Numeric   NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            cmdsqlStr = " ALTER TABLE  TN_Budget1  Add oy  Numeric   NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try

            cmdsqlStr = " ALTER TABLE  TN_Budget  Add oy  Numeric   NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        Try

            ' Year is bracketed so the identifier is quoted. [Year], one12 and Course_ID are added
            ' to TN_Patern_Professor in separate steps.
            cmdsqlStr = " ALTER TABLE  TN_Patern_Professor  Add [Year]  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern_Professor  Add one12 numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        Try

            cmdsqlStr = " ALTER TABLE  TN_Patern_Professor  Add Course_ID  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        ' adoConn = 1 selects bracketed T-SQL with IDENTITY, COLLATE Thai_CI_AS and ON [PRIMARY].
        ' Any other value takes the Else branch and its DEFAULT autoincrement syntax. Everything
        ' above this point ran on both kinds of backend.
        If adoConn = 1 Then
            Try
                ' TN_CancelQweb has an IDENTITY key Idk plus four bit flags, four text columns,
                ' four datetime columns and three numeric person columns whose suffixes 0, 1, 2
                ' and 02 appear to pair them up. The Thai_CI_AS collation is set per column.
                cmdsqlStr = "CREATE TABLE [TN_CancelQweb] (" + _
                    "	[Idk] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[Patern_id] [numeric](18, 0) NULL ," + _
                    "	[personid] [numeric](18, 0) NULL ," + _
                    "	[Companyid] [numeric](18, 0) NULL ," + _
                    "	[Lperson] [numeric](18, 0) NULL ," + _
                    "	[R1] [varchar] (1000) COLLATE Thai_CI_AS NULL ," + _
                    "	[RQ1] [bit] NULL ," + _
                    "	[RQ0] [bit] NULL ," + _
                    "	[RQ2] [bit] NULL ," + _
                    "	[RQ02] [bit] NULL ," + _
                    "	[Ap1] [varchar] (1000) COLLATE Thai_CI_AS NULL ," + _
                    "	[Ap2] [varchar] (1000) COLLATE Thai_CI_AS NULL ," + _
                    "	[Ap02] [varchar] (1000) COLLATE Thai_CI_AS NULL ," + _
                    "	[Ap0] [varchar] (1000) COLLATE Thai_CI_AS NULL ," + _
                    "	[Personf1] [numeric](18, 0) NULL ," + _
                    "	[dApq2] [datetime] NULL ," + _
                    "	[dApq1] [datetime] NULL ," + _
                    "	[dApq02] [datetime] NULL ," + _
                    "	[dApq0] [datetime] NULL ," + _
                    "	[Personf01] [numeric](18, 0) NULL ," + _
                    "	[Personf02] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_CancelQweb] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Idk]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()


            Catch ex As Exception
            End Try
            Try
                ' TN_RefeedBack stores the Weight, Result, Rating and Resultscore values as
                ' floats. personid and patern_id are plain numeric columns with no foreign key
                ' constraint.
                cmdsqlStr = " CREATE TABLE [TN_RefeedBack](" + _
                    "	[IMPlanid] [numeric](18, 0) IDENTITY(1,1) NOT NULL," + _
                    "	[Implementtationplan] [varchar] (1000) COLLATE Thai_CI_AS NULL," + _
                    "	[Keyindicator] [varchar] (1000) COLLATE Thai_CI_AS NULL," + _
                    "	[Period] [varchar] (1000) COLLATE Thai_CI_AS NULL," + _
                    "	[Weight] [float] NULL," + _
                    "	[Result] [float] NULL," + _
                    "	[Rating] [float] NULL," + _
                    "	[Resultscore] [float] NULL," + _
                    "	[Remark]  [varchar] (1000) COLLATE Thai_CI_AS NULL," + _
                    "	[personid] [numeric](18, 0) NULL," + _
                    "	[patern_id] [numeric](18, 0) NULL," + _
                    "	[rnum] [numeric](18, 0) NULL," + _
                    "	[Recupdateby] [varchar] (1000) COLLATE Thai_CI_AS NULL, " + _
                    "CONSTRAINT [PK_TN_RefeedBack] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[IMPlanid] " + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' This creates TN_Planbudget with its full column set. Plan_n and Type_CourseID
                ' are not in the definition; Plan_n comes from the ADD at the top and
                ' Type_CourseID from the ADD at the end of this branch. NOT FOR REPLICATION on the
                ' identity affects only inserts made by replication agents.
                cmdsqlStr = " CREATE TABLE [TN_Planbudget] (" + _
                    "	[Bud_id] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," + _
                    "	[Course_ID1] [numeric](18, 0) NULL ," + _
                    "	[one121] [numeric](18, 0) NULL ," + _
                    "	[Year1] [numeric](18, 0) NULL ," + _
                    "	[Binprosessor] [float] NULL ," + _
                    "	[Binfood] [float] NULL ," + _
                    "	[BinDoc] [float] NULL ," + _
                    "	[BinOnside] [float] NULL ," + _
                    "	[BinOther] [float] NULL ," + _
                    "	[BinTotal] [float] NULL ," + _
                    "	[Organize_ID] [numeric](18, 0) NULL ," + _
                    "	[InstitueTrainID] [numeric](18, 0) NULL ," + _
                    "	[Patern_Time] [datetime] NULL ," + _
                    "	[Patern_EndTime] [datetime] NULL ," + _
                    "	[Patern_Date] [datetime] NULL ," + _
                    "	[Patern_End] [datetime] NULL ," + _
                    "	[Patern_Name] [varchar] (200) COLLATE Thai_CI_AS NULL ," + _
                    "	[Mounth1] [varchar] (200) COLLATE Thai_CI_AS NULL ," + _
                    "	[Companyid] [numeric](18, 0) NULL ," + _
                    "	[passtrain] [numeric](18, 0) NULL ," + _
                    "	[Patern_Hour] [numeric](18, 0) NULL ," + _
                    "	[Patern_point] [float] NULL ," + _
                    "	[importtantID] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_Planbudget] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Bud_id]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_RQweb and TN_SQweb share the Rnum, personid and companyid style of columns.
                ' The cret flag added to TN_SQweb earlier lands only after this CREATE has
                ' succeeded on an earlier run.
                cmdsqlStr = " CREATE TABLE [TN_RQweb] (" + _
                    "	[Idk] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[Rperson] [numeric](18, 0) NULL ," + _
                    "	[Rnum] [numeric](18, 0) NULL ," + _
                    "	[personid] [numeric](18, 0) NULL ," + _
                    "	[Companyid] [numeric](18, 0) NULL ," + _
                    "	[Lperson] [numeric](18, 0) NULL ," + _
                    "	[patname] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[lday] [datetime] NULL ," + _
                    "	CONSTRAINT [PK_TN_RQweb] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Idk]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " CREATE TABLE [TN_SQweb] (" + _
                    "	[id_rr] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[patname] [varchar] (500) COLLATE Thai_CI_AS NULL ," + _
                    "	[Rnum] [numeric](18, 0) NULL ," + _
                    "	[sday] [datetime] NULL ," + _
                    "	[personid] [numeric](18, 0) NULL ,[companyid] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_SQweb] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[id_rr]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_GroupReport holds up to three varchar(50) group labels per ID_Company. The
                ' Sybase branch creates the same columns in its own syntax.
                cmdsqlStr = " CREATE TABLE [TN_GroupReport] (" + _
                    "	[ID_GroupReport] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[ID_Company] [numeric](18, 0) NULL ," + _
                    "	[Group1] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[Group2] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[Group3] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	CONSTRAINT [PK_TN_GroupReport] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[ID_GroupReport]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_Planposition links a PositionID to a Patern_ID within a CompanyID, keyed by
                ' the IDENTITY planposiid.
                cmdsqlStr = " CREATE TABLE [TN_Planposition] (" + _
                    "	[planposiid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[PositionID] [numeric](18, 0) NULL ," + _
                    "	[Patern_ID] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL," + _
                    "	CONSTRAINT [PK_TN_Planposition] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[planposiid]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' Uses & for the first concatenation and + for the rest. Both join strings here
                ' because every operand is a string literal.
                cmdsqlStr = " CREATE TABLE [TN_Vt] (" & _
                         "[Vt_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                          "	[Vt_name] [varchar] (300) COLLATE Thai_CI_AS NULL ," + _
                           "	[Vt_N] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL,[Patern_ID] [numeric](18, 0) NULL" + _
                            "	CONSTRAINT [PK_TN_Vt] PRIMARY KEY  CLUSTERED " + _
                            "	(" + _
                            "		[Vt_id]" + _
                            "	)  ON [PRIMARY]" + _
                            ") ON [PRIMARY]"


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_Alert reuses the Vt_id and Vt_N column names of TN_Vt but names its text
                ' column Vtname, not Vt_name, and adds Vad.
                cmdsqlStr = " CREATE TABLE [TN_Alert] (" & _
                         "[Vt_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                          "	[Vtname] [varchar] (300) COLLATE Thai_CI_AS NULL ," + _
                           "	[Vt_N] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL,[Vad] [varchar] (300) COLLATE Thai_CI_AS NULL " + _
                            "	CONSTRAINT [PK_TN_alert] PRIMARY KEY  CLUSTERED " + _
                            "	(" + _
                            "		[Vt_id]" + _
                            "	)  ON [PRIMARY]" + _
                            ") ON [PRIMARY]"


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' Merges six lookup tables and PNM_Position into one code list, shifting each
                ' source's ID by its own 100000 block: Cmb3ID 42 becomes 300042 and PositionID 15
                ' becomes 700015. IDs stay distinct across sources only while every source ID is
                ' below 100000; Cmb1ID 100005 would give 200005, the same as Cmb2ID 5. UNION also
                ' drops exact duplicate rows.
                cmdsqlStr = " CREATE VIEW DataSet33 AS " + _
                 "SELECT     Cmb1ID + 100000 AS ID, Cmb1Code AS Code, Cmb1NameT AS name " + _
                 "FROM         PNM_Cmb1 UNION " + _
                 "SELECT     Cmb2ID + 200000 AS ID, Cmb2Code AS Code, Cmb2NameT AS name " + _
                 "FROM         PNM_Cmb2 UNION " + _
                 "SELECT     Cmb3ID + 300000 AS ID, Cmb3Code AS Code, Cmb3NameT AS name " + _
                 "FROM         PNM_Cmb3 UNION " + _
                 "SELECT     Cmb4ID + 400000 AS ID, Cmb4Code AS Code, Cmb4NameT AS name " + _
                 "FROM         PNM_Cmb4 UNION " + _
                 "SELECT     Cmb5ID + 500000 AS ID, Cmb5Code AS Code, Cmb5NameT AS name " + _
                 "FROM         PNM_Cmb5 UNION " + _
                 "SELECT     Cmb6ID + 600000 AS ID, Cmb6Code AS Code, Cmb6NameT AS name " + _
                 "FROM         PNM_Cmb6 UNION " + _
                 "SELECT     PositionID + 700000 AS ID, PositionCode AS Code, PositionNameT AS name " + _
                 "FROM         PNM_Position"


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_PercentGrade stores its percentage bounds and point bounds (percentG,
                ' percentto, pointg, pointto) as varchar(50), so any range test on them works on
                ' whatever conversion the reader applies.
                cmdsqlStr = " CREATE TABLE [TN_PercentGrade] (" + _
                    "	[Percent_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[percentG] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[Grade] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[Tmp_PersonID] [numeric](18, 0) NULL ," + _
                    "	[patern_id] [numeric](18, 0) NULL ," + _
                    "	[percentto] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[pointg] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[pointto] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	CONSTRAINT [PK_TN_PercentGrade] PRIMARY KEY  CLUSTERED " + _
                    "	(            [Percent_id]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try

            Try
                ' Its primary key constraint is named PK_Test1, not after the table. Constraint
                ' names share the schema's object namespace, so an existing PK_Test1 anywhere in
                ' the schema makes this CREATE fail silently.
                cmdsqlStr = " CREATE TABLE [TN_6Combo_couse] (" + _
                    "	[Cm] [numeric](18, 0) NULL ," + _
                    "	[IDCm] [numeric](18, 0) NULL ," + _
                    "	[Course_id] [numeric](18, 0) NULL ," + _
                    "	[Cm_ID] [numeric](18, 0) NULL ," + _
                    "	[ID] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	CONSTRAINT [PK_Test1] PRIMARY KEY  CLUSTERED " + _
                    "	(            [ID] " + _
                    ")  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_Typeperson is a list of named person types with a typesta bit. TN_PerSontest
                ' below refers to it through idtype.
                cmdsqlStr = "  " + _
                    " CREATE TABLE [TN_Typeperson] (" + _
                    "	[idtype] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[typename] [varchar] (1200) COLLATE Thai_CI_AS NULL ," + _
                    "	[typesta] [bit] NULL ," + _
                    "	CONSTRAINT [PK_TN_Typeperson] PRIMARY KEY  CLUSTERED " + _
                    "	(                [idtype]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try

            Try
                ' TN_PerSontest ties a person and a patern_id to an idtype and a levelper value.
                ' No foreign keys are declared, so nothing checks that the idtype exists.
                cmdsqlStr = "  " + _
                              "CREATE TABLE [TN_PerSontest] (" + _
                              "	[idperson] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                              "	[idtype] [numeric](18, 0) NULL ," + _
                              "	[personid] [numeric](18, 0) NULL ," + _
                              "	[patern_id] [numeric](18, 0) NULL ," + _
                              "	[levelper] [numeric](18, 0) NULL ," + _
                              "	CONSTRAINT [PK_TN_PerSontest] PRIMARY KEY  CLUSTERED " + _
                              "	(            [idperson]" + _
                              "	)  ON [PRIMARY] " + _
                              ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_LastPersonTest is created without levelper. The ADD that follows supplies it,
                ' on the same run if the CREATE succeeded.
                cmdsqlStr = "  " + _
                              "CREATE TABLE [TN_LastPersonTest] (" + _
                              "	[id_last] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                              "	[idperson] [numeric](18, 0) NULL ," + _
                              "	[personid] [numeric](18, 0) NULL ," + _
                              "	[reasonlast] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                              "	[laststa] [bit] NULL ," + _
                              "	[patern_id] [numeric](18, 0) NULL ," + _
                              "	CONSTRAINT [PK_TN_LastPersonTest] PRIMARY KEY  CLUSTERED " + _
                              "	(            [id_last]" + _
                              "	)  ON [PRIMARY] " + _
                              ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' Placed after the CREATE so that a freshly created TN_LastPersonTest gets
                ' levelper in the same pass. On older databases it adds the column to the existing
                ' table.
                cmdsqlStr = " ALTER TABLE  TN_LastPersonTest  Add levelper Numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_Newbang and TN_Newapp each hold bit flags per person. TN_Newbang is also
                ' keyed by patern_id and course_id.
                cmdsqlStr = "  " + _
                              "CREATE TABLE [TN_Newbang] (" + _
                              "	[Tnewid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                              "	[patern_id] [numeric](18, 0) NULL ," + _
                              "	[course_id] [numeric](18, 0) NULL ," + _
                              "	[personid] [numeric](18, 0) NULL ," + _
                              "	[cT] [bit] NULL ," + _
                              "	[pT] [bit] NULL ," + _
                              "	[copyT] [bit] NULL ," + _
                              "	CONSTRAINT [PK_TN_Newbang] PRIMARY KEY  CLUSTERED " + _
                              "	(            [Tnewid])  ON [PRIMARY] " + _
                              ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = "  " + _
                              "  CREATE TABLE [TN_Newapp] (" + _
                              "	[newid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                              "	[personid] [numeric](18, 0) NULL ," + _
                              "	[bang] [bit] NULL ," + _
                              "	[tamgroup] [bit] NULL ," + _
                              "	[auto] [bit] NULL ," + _
                              "	[copyt] [bit] NULL ," + _
                              "	CONSTRAINT [PK_TN_Newapp] PRIMARY KEY  CLUSTERED " + _
                              "	(            [newid]" + _
                              "	)  ON [PRIMARY] " + _
                              ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_Rsit holds three varchar(200) name columns per IDENTITY rsit_id.
                cmdsqlStr = " CREATE TABLE [TN_Rsit] (" + _
                    "	[rsit_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[rsit_name1] [varchar] (200) COLLATE Thai_CI_AS NULL ," + _
                    "	[rsit_name2] [varchar] (200) COLLATE Thai_CI_AS NULL ," + _
                    "	[rsit_namereal] [varchar] (200) COLLATE Thai_CI_AS NULL ," + _
                    "	CONSTRAINT [PK_TN_Rsit] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[rsit_id]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' Q_name is varchar(5000). TN_ProfQ and TN_Proftest share the PNumprof column.
                cmdsqlStr = " CREATE TABLE [TN_ProfQ] (" + _
                    "	[Qp_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[Q_name] [varchar] (5000) COLLATE Thai_CI_AS NULL ," + _
                    "	[PNumprof] [numeric](18, 0) NULL ," + _
                    "	[Sw] [bit] NULL ," + _
                    "	[N_Q] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_ProfQ] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Qp_id]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_ProfResult declares no primary key, so the IDENTITY PTestid is not indexed as
                ' a key. Duplicate patern_id, personid, professor_id and QP_id combinations are
                ' accepted. S1 to S5 are separate bit columns.
                cmdsqlStr = " CREATE TABLE [TN_ProfResult] (" + _
                    "	[PTestid] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," + _
                    "	[patern_id] [numeric](18, 0) NULL ," + _
                    "	[personid] [numeric](18, 0) NULL ," + _
                    "	[professor_id] [numeric](18, 0) NULL ," + _
                    "	[QP_id] [numeric](18, 0) NULL ," + _
                    "	[S1] [bit] NULL ," + _
                    "	[S2] [bit] NULL ," + _
                    "	[S3] [bit] NULL ," + _
                    "	[S4] [bit] NULL ," + _
                    "	[S5] [bit] NULL ," + _
                    "	[reasonper] [varchar] (5000) COLLATE Thai_CI_AS NULL " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' userp gets a named default constraint DF_TN_Proftest_use of 0, so inserts that
                ' omit userp store 0. As with PK_Test1, that constraint name must be free in the
                ' schema.
                cmdsqlStr = " CREATE TABLE [TN_Proftest] (" + _
                    "	[proftestid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[proftest_name] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                    "	[p1] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                    "	[p2] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                    "	[p3] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[p4] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[p5] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	[PNumprof] [numeric](18, 0) NULL ," + _
                    "	[userp] [bit] NULL CONSTRAINT [DF_TN_Proftest_use] DEFAULT (0)," + _
                    "	CONSTRAINT [PK_TN_Proftest] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[proftestid]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' Creates TN_Icom with only icom_id and icom. point2 and chknewneed come from the
                ' earlier ADD steps on a subsequent run. The demouser check at the end reads the
                ' icom column of this table.
                cmdsqlStr = " CREATE TABLE [TN_Icom] (" + _
                    "	[icom_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "[icom] [varchar] (50) COLLATE Thai_CI_AS NULL ," + _
                    "	CONSTRAINT [PK_TN_Icom] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[icom_id]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_TrainImporttant is created here without importtantCode. The next step adds
                ' that column.
                cmdsqlStr = " CREATE TABLE [TN_TrainImporttant] (" + _
                    "	[importtantID] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," + _
                    "	[importtantName] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                    "	[importtantNameE] [varchar] (250) COLLATE Thai_CI_AS NULL ," + _
                    "	CONSTRAINT [PK_TN_TrainImporttant] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[importtantID]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try

                ' Follows the TN_TrainImporttant CREATE so that a new table gets importtantCode in
                ' the same run.
                cmdsqlStr = " ALTER TABLE  TN_TrainImporttant  Add importtantCode  varchar (200)  NULL   "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try

                ' Type_CourseID is added after the TN_Planbudget CREATE in this branch. A table
                ' created on this run therefore gets the column immediately, unlike Plan_n.
                cmdsqlStr = " ALTER TABLE  TN_Planbudget  Add Type_CourseID Numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            ' Both calls run only on the adoConn = 1 path, after all its schema steps, and outside
            ' any Try here, so an exception from them propagates out of addf.
            code3870web()
            code3870webpass()
        Else


            ' Called before the Sybase-dialect CREATEs and outside any Try, so an exception from
            ' it ends addf before any of the steps below run.
            frmLogin.UpdateSybase()
            Try
                ' The autoincrement key Bud_id is numeric(30,6), and this definition has only the
                ' budget amount columns. The Organize_ID through importtantID columns of the SQL
                ' Server version are not part of it.
                cmdsqlStr = "CREATE TABLE  TN_Planbudget (" + _
                      "	Bud_id numeric(30,6) NOT NULL DEFAULT autoincrement," + _
                      "	Course_ID1 numeric(30,6) NULL," + _
                      "	one121 numeric(30,6) NULL, " + _
                      "Year1 numeric(30,6) NULL," + _
                      "	Binprosessor numeric(30,6) NULL," + _
                      "	Binfood numeric(30,6) NULL," + _
                      "	BinDoc numeric(30,6) NULL," + _
                      "	BinOnside numeric(30,6) NULL," + _
                      "	BinOther numeric(30,6) NULL," + _
                      "	BinTotal numeric(30,6) NULL," + _
                      "	PRIMARY KEY ( Bud_id )" + _
                      ")"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' importtantID is declared numeric(30,6) with DEFAULT autoincrement, the same key
                ' style as Bud_id.
                cmdsqlStr = " " + _
               "" + _
               "CREATE TABLE TN_TrainImporttant (" + _
               "	importtantID numeric(30,6)NOT NULL DEFAULT autoincrement," + _
               "	importtantName varchar(250) NULL," + _
               "importtantNameE varchar(250) NULL," + _
               "	PRIMARY KEY ( importtantID )" + _
               ")"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' TN_CancelQ and TN_CancelTr are created only in this branch. CancelTr rows point
                ' to a CancelQ row through CancelNum.
                cmdsqlStr = "CREATE TABLE TN_CancelQ (" + _
                  "	CancelNum numeric(30,6) NOT NULL DEFAULT autoincrement," + _
                  "	CancelQ numeric(30,6) NULL," + _
                  "	CancelQName varchar(5000) NULL," + _
                  "	CancelB bit NULL,	PRIMARY KEY ( CancelNum )" + _
                  ")"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " " + _
               "" + _
               "CREATE TABLE TN_CancelTr (" + _
               "	PaternID1 numeric(30,6) NOT NULL DEFAULT autoincrement," + _
               "	Patern_ID numeric(30,6) NULL," + _
               "	personId numeric(30,6) NULL," + _
               "	CancelNum numeric(30,6) NULL," + _
               "	PRIMARY KEY ( PaternID1 )" + _
               ")"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception
            End Try

            Try
                ' The same TN_GroupReport, TN_Planposition, TN_Vt and TN_Alert tables as in the
                ' adoConn = 1 branch, written with numeric(18,0) autoincrement keys and no
                ' collation clauses.
                cmdsqlStr = " CREATE TABLE TN_GroupReport (" + _
                "	ID_GroupReport numeric(18,0) NOT NULL DEFAULT autoincrement,ID_Company numeric(18,0) NULL," + _
                "	Group1 varchar(50) NULL," + _
                "	Group2 varchar(50) NULL," + _
                "	Group3 varchar(50) NULL," + _
                "	PRIMARY KEY ( ID_GroupReport )" + _
                ")"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " CREATE TABLE TN_Planposition (" + _
                    "	planposiid numeric(18,0) NOT NULL DEFAULT autoincrement ," + _
                    "	PositionID numeric(18, 0) NULL ," + _
                    "	Patern_ID numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL," + _
                    "	PRIMARY KEY ( planposiid )" + _
                    ") "


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " CREATE TABLE TN_Vt (" + _
                         "	Vt_id numeric(18,0) NOT NULL DEFAULT autoincrement ," + _
                          "	Vt_name varchar(300) NULL ," + _
                           "	Vt_N numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL,Patern_ID numeric(18, 0) NULL," + _
                            "	PRIMARY KEY ( Vt_id )" + _
                            ") "


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " CREATE TABLE TN_Alert (" + _
                         "	Vt_id numeric(18,0) NOT NULL DEFAULT autoincrement ," + _
                          "	Vtname varchar(300) NULL ," + _
                           "	Vt_N numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL ,Vad varchar(300) NULL ," + _
                            "	PRIMARY KEY ( Vt_id )" + _
                            ") "


                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try


            Try

                ' Retypes oy on TN_Budget to numeric(30,0). CommitTransaction is called after each
                ' statement in this branch and for the oldyear view, but not after the shared or
                ' adoConn = 1 steps. If ExecuteNonQuery throws, the commit is skipped with it.
                cmdsqlStr = " ALTER TABLE  TN_Budget  MODIFY oy numeric(30,0) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
            Try

                ' Same retype for TN_Budget1 and TN_Budget2, each in its own Try so one missing
                ' table does not block the other.
                cmdsqlStr = " ALTER TABLE  TN_Budget1  MODIFY oy numeric(30,0) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
            Try

                cmdsqlStr = " ALTER TABLE  TN_Budget2  MODIFY oy numeric(30,0) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
            Try

                ' Renames Vtname to Vt_name on TN_Vt. A TN_Vt created by the CREATE above already
                ' has Vt_name, so there the rename fails and is swallowed; it only applies to a
                ' table that still has Vtname.
                cmdsqlStr = " ALTER TABLE TN_Vt RENAME Vtname TO Vt_name"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
        End If
        Try
            ' Both forms call date1 on StartDate and the current date. The SQL Server form
            ' qualifies it as dbo.date1 because T-SQL requires a schema prefix for scalar user
            ' functions. The view is created once, and later runs fail silently on the existing
            ' view.
            If adoConn = 1 Then
                cmdsqlStr = " CREATE VIEW oldyear AS " + _
                          "SELECT     PersonCode, dbo.date1(StartDate, GETDATE()) AS oo, PersonID " + _
                          "FROM         PNT_Person "
            Else
                cmdsqlStr = " CREATE VIEW oldyear AS " + _
                                      "SELECT     PersonCode, date1(StartDate, GETDATE()) AS oo, PersonID " + _
                                      "FROM         PNT_Person "

            End If
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Catch ex As Exception

        End Try

        ' Empties any rows left in the "b1ud" table of ds from an earlier load. On the first call
        ' that table does not exist, Tables returns Nothing, and the resulting exception is
        ' absorbed.
        sql = "select * from TN_Budget1 "
        Try
            ds.Tables("b1ud").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "b1ud")
        ' TN_Budget1 is rebuilt only when it holds no rows, so existing budget data is never
        ' dropped here. The Else branch is empty, so on the non-SQL Server backend an empty table
        ' is left as is.
        If ds.Tables("b1ud").Rows.Count = 0 Then
            If adoConn = 1 Then
                Try
                    ' If the DROP fails, the CREATE that follows also fails because the table
                    ' still exists, leaving TN_Budget1 unchanged.
                    cmdsqlStr = " drop table TN_Budget1 "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                Try
                    ' The recreated layout is Cmb2ID, an IDENTITY Budget_ID numeric(30,0) as
                    ' clustered key, Budget_Value numeric(30,0) and oy numeric(18,0). Any columns
                    ' the old table had beyond these are gone.
                    cmdsqlStr = " CREATE TABLE [TN_Budget1] (" + _
                    "	[Cmb2ID] [numeric](18, 0)  NULL ," + _
                    "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[Budget_Value] [numeric](30, 0) NULL ," + _
                    "	[oy] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_Budget1] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Budget_ID]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY] "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Else

            End If
        End If
        ' TN_Budget2 follows the TN_Budget1 pattern with Cmb3ID in place of Cmb2ID.
        sql = "select * from TN_Budget2 "
        Try
            ds.Tables("b2ud").Clear()
        Catch ex As Exception

        End Try

        ' Unlike the TN_Budget1 read, this read is guarded: if the SELECT fails, TN_Budget2 is
        ' created in the Catch. That CREATE has a Try of its own, so if it fails too, it is
        ' skipped like the other steps.
        Try
            da.GetDataset(ds, sql, "b2ud")
        Catch ex As Exception
            Try
            cmdsqlStr = " CREATE TABLE [TN_Budget2] (" + _
                        "	[Cmb3ID] [numeric](18, 0)  NULL ," + _
                        "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," + _
                        "	[Budget_Value] [numeric](30, 0) NULL ," + _
                        "	[oy] [numeric](18, 0) NULL ," + _
                        "	CONSTRAINT [PK_TN_Budget2] PRIMARY KEY  CLUSTERED " + _
                        "	(" + _
                        "		[Budget_ID]" + _
                        "	)  ON [PRIMARY] " + _
                        ") ON [PRIMARY] "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
            Catch ex1 As Exception
            End Try
        End Try
        ' OrElse stops the check when GetDataset failed and left no "b2ud" table, which avoids a
        ' null reference on Rows. On adoConn = 1, a TN_Budget2 just created in the Catch above is
        ' empty, so it is dropped and created again immediately with the same definition.
        If ds.Tables("b2ud") Is Nothing OrElse ds.Tables("b2ud").Rows.Count = 0 Then
            If adoConn = 1 Then
                Try
                    ' Same DROP-then-CREATE as for TN_Budget1. If the DROP fails, the CREATE also
                    ' fails and the existing table stays.
                    cmdsqlStr = " drop table TN_Budget2 "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                Try
                    cmdsqlStr = " CREATE TABLE [TN_Budget2] (" + _
                    "	[Cmb3ID] [numeric](18, 0) NULL ," + _
                    "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," + _
                    "	[Budget_Value] [numeric](30, 0) NULL ," + _
                    "	[oy] [numeric](18, 0) NULL ," + _
                    "	CONSTRAINT [PK_TN_Budget2] PRIMARY KEY  CLUSTERED " + _
                    "	(" + _
                    "		[Budget_ID]" + _
                    "	)  ON [PRIMARY] " + _
                    ") ON [PRIMARY] "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Else


            End If
        End If
        ' Reads the icom column of TN_Icom. The query has no ORDER BY, so which row counts as
        ' first depends on the server.
        sql = "select icom  from TN_icom"
        Try
            ds.Tables("b2uda").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "b2uda")
        ' usa starts as Nothing. If TN_Icom has no rows, Rows(0) throws; if the first value is
        ' DBNull, the conversion to String throws. In either case the exception is caught and usa
        ' stays Nothing.
        Dim usa As String
        Try
            usa = ds.Tables("b2uda").Rows(0).Item(0)
        Catch ex As Exception
        End Try
        ' In Visual Basic, Nothing compares equal to an empty string, so an unset usa is not equal
        ' to "demouser" and the block is skipped. It runs only when the first icom value is
        ' exactly that text.
        If usa = "demouser" Then
            Try
                ' b111 to b1117 are added as numeric one at a time. They then go through the same
                ' float conversion as b1 to b18, but here in the same run, because the ALTER
                ' COLUMN steps follow the ADDs.
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b111  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try

            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b112  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b113  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b114  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b115  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b116  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b117  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b118  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b119  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1110 numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1111  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1112  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1113  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1114 numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1115  numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1116 numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add b1117 numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                ' These conversions run right after the ADDs in this block, so each newly added
                ' b11x column becomes float in a single run. A step whose column is absent fails
                ' and is skipped.
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b111    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try

            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b112    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b113    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b114    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b115    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b116    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b117    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b118    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b119    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1110    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1111    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1112    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1113    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1114    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1115    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1116    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1117    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
            Try
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1118    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()

            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
