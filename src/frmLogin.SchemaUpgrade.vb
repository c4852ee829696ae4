' Brings the training database schema up to the layout the rest of the program reads, by sending a
' long, fixed sequence of DDL statements and one DELETE through a single connExecute instance.
' Each statement sits in its own Try block with an empty Catch, so a statement the server rejects
' is skipped and the next one still runs. A rejection happens, for example, when the column, table
' or view already exists or its table is not there yet, which is what allows addf to be called
' again on a database that was already upgraded. A shared section runs first. adoConn then picks a
' block of SQL Server–style statements (value 1) or a block of SQL Anywhere–style statements.
' After that, both paths create the oldyear view, check the two budget tables and, depending on
' the first TN_icom value, add a further set of course columns. Steps depend on earlier ones only
' through what already exists in the database, so some columns appear only on a later call, once
' the table they belong to has been created.
Imports VB = Microsoft.VisualBasic
Imports iAnywhere.Data.AsaClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Printing


Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole upgrade in one pass, with no arguments and no result, working only through
    ''' cExecute, cmdsqlStr, sql, ds, da and adoConn, none of which is declared in this method.
    ''' Nothing records which statements succeeded, so the resulting schema is the only evidence of
    ''' a step. Errors from the DDL blocks never leave the method. The TN_Budget1 and TN_icom loads,
    ''' the steps inside the TN_Budget2 Catch, and the helper calls in each adoConn branch run
    ''' outside any Try, so those can still throw to the caller.
    ''' </summary>
    Private Sub addf()

        ' A fresh connExecute is created on every call and kept in cExecute. Every block below
        ' reuses it with the same order of calls: assign sqlStr, call cmdConnection, then
        ' ExecuteNonQuery. cmdsqlStr only carries the text across to sqlStr, so changing a step
        ' means changing the string assigned to cmdsqlStr in that block.
        cExecute = New connExecute

        Try
            ' Adds Plan_n to TN_Planbudget. TN_Planbudget is created only further down, in either
            ' adoConn branch, and neither CREATE lists Plan_n. On a database without that table,
            ' this ALTER fails and is discarded, and the column is added on the next call of addf,
            ' once the table exists.
            cmdsqlStr = " ALTER TABLE  TN_Planbudget  Add Plan_n   float NULL "
            cExecute.sqlStr = cmdsqlStr
            ' An error from either cmdConnection or ExecuteNonQuery jumps straight to the empty
            ' Catch, so the statement is dropped silently and control moves to the next Try.
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Same column name, added to TN_TrainPersonAllow as a nullable float. Rows already in
            ' the table get NULL, so no default value has to be supplied.
            cmdsqlStr = " ALTER TABLE  TN_TrainPersonAllow  Add Plan_n   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Adds a nullable float column to TN_TrainPerson. When the column is already present,
            ' the server rejects the ADD and the Catch discards the error, which is why this and
            ' every later ADD can be re-run without checking the schema first.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add pretest_point   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Creates vwTnAllow with one row per personid, where ss is the number of
            ' TN_TrainPersonAllow rows for that person. For example, three rows with personid 7
            ' and one with personid 9 give (7, 3) and (9, 1). Once the view exists, CREATE VIEW
            ' fails on every later call, so editing this text has no effect on an existing view
            ' until it is dropped.
            cmdsqlStr = " CREATE VIEW vwTnAllow  AS select  distinct personid , COUNT(personid) as ss  FROM TN_TrainPersonAllow  group by personid "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add pretest_point   float NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' A second nullable float column on TN_TrainPerson, added in the same way as
            ' pretest_point.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add posttest_point    float NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Out_time is varchar(200), not a date type, so whatever is stored there is kept and
            ' compared as text.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add  Out_time      varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Unlike the schema steps, this statement changes data, and it runs on every call: any
            ' TN_TrainPerson row whose noapp equals the string literal '55555' is deleted. The
            ' literal is quoted, which matches the varchar(200) type noapp is given further down.
            ' The ADD for noapp comes later in this method, so on a database without that column
            ' the DELETE fails and is discarded.
            cmdsqlStr = " delete  from TN_TrainPerson where noapp = '55555'"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Tn_ftfy1text is never created by this method, so adding Tiso succeeds only where
            ' that table is already present.
            cmdsqlStr = " ALTER TABLE  Tn_ftfy1text  Add Tiso  varchar (200)  NULL  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Converts PersonTrain_Point to float in place with ALTER COLUMN. If any stored value
            ' cannot be converted, the whole statement fails and the column keeps its previous
            ' type; the Catch hides that outcome.
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  ALTER COLUMN PersonTrain_Point    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' opperatorpoint, Writepoint and Choicepoint are three more nullable float columns on
            ' TN_TrainPerson. Each has its own Try, so one failing does not block the others.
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
            ' Creates TN_Vttopic in SQL Server form (bracketed names, IDENTITY(1,1), clustered
            ' primary key, ON [PRIMARY]) even though it sits outside the adoConn check. An engine
            ' that rejects this syntax simply skips it. IDENTITY(1,1) numbers new rows 1, 2, 3 and
            ' so on, so inserts leave Vttopic_id out.
            cmdsqlStr = " CREATE TABLE [TN_Vttopic](	[Vttopic_id] [numeric](18, 0) IDENTITY(1,1) NOT NULL,	[Vttopic_name] [varchar](300) NULL,	[Vttopic_name1] [varchar](300) NULL,	[Vttopic_name2] [varchar](300) NULL,	[Vttopic_N] [numeric](18, 0) NULL,	[CompanyID] [numeric](18, 0) NULL,	[Patern_ID] [numeric](18, 0) NULL,	   CONSTRAINT [PK_TN_Vttopic] PRIMARY KEY CLUSTERED (	[Vttopic_id] )ON [PRIMARY]) ON [PRIMARY] "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' DOC_DocumentNameTr uses nvarchar with the Thai_CI_AS collation, so DOCCode and
            ' DocName compare case-insensitively but accent-sensitively. The columns added by the
            ' plain ALTER statements take the database default collation instead.
            cmdsqlStr = " CREATE TABLE [DOC_DocumentNameTr] (	[DocID] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ,	[DOCCode] [nvarchar] (50) COLLATE Thai_CI_AS NULL ,	[DocName] [nvarchar] (100) COLLATE Thai_CI_AS NULL ,	CONSTRAINT [PK_DOC_DocumentNameTr] PRIMARY KEY  CLUSTERED 	(		[DocID]	)  ON [PRIMARY] ) ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' bookapp, noapp and dateapp are added as two varchar(200) columns and a nullable
            ' datetime. noapp is the column the DELETE above filters on, so that DELETE can only
            ' succeed once this step has run on an earlier call.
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
            ' This method creates TN_Icom only inside the adoConn = 1 block below. On a database
            ' without that table, adding point2 fails here and succeeds on a later call. No NULL
            ' or NOT NULL is written, so nullability is left to the server's default.
            cmdsqlStr = " ALTER TABLE  TN_Icom  Add point2    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' chknewneed is added to TN_Icom as a float, in the same way as point2.
            cmdsqlStr = " ALTER TABLE  TN_Icom  Add chknewneed    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Adds a bit column to TAM_SETUPCompany with no DEFAULT clause, so this statement
            ' writes no value into existing company rows.
            cmdsqlStr = " ALTER TABLE  TAM_SETUPCompany  Add  smtpSendmailForTrainingCancel    bit"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Lasttraindate and Lasttrain go onto TN_Patern__Course, the table most of the
            ' remaining steps extend. Its name has a double underscore, and every statement here
            ' repeats it.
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
            ' Patern_Hour becomes float through ALTER COLUMN. The same conversion follows for
            ' Patern_Point, b1 to b18 and Patern_Budget. A value that cannot be converted makes
            ' that one statement fail, and that column keeps its previous type.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Hour    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Tmp_PassNamee is added with exactly this spelling, so code that reads the column
            ' must match it character for character.
            cmdsqlStr = " ALTER TABLE  TN_Tmppass Add Tmp_PassNamee   varchar (200)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Point    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' The conversions of b1 to b18 come before the ADD statements for the same columns
            ' further down. On a database that lacks these columns, each ALTER COLUMN here fails,
            ' the ADD later creates the column as numeric, and the change to float happens only on
            ' the following call of addf.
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
            ' b10 to b18 repeat the conversion. Each column converts independently, so a failure
            ' on one leaves the others unaffected.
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
            ' Patern_Budget is converted to float like the columns above. Float holds approximate
            ' binary values, so totals of budget amounts read from it can show small rounding
            ' differences.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Budget    float  "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Adds cret to TN_SQweb as a bit with DEFAULT 0. TN_SQweb is created only in the
            ' adoConn = 1 block below, so on the call that first creates that table, cret is added
            ' on the next call instead. If the column is created nullable on SQL Server, existing
            ' rows keep NULL unless WITH VALUES is given; only new rows receive the 0.
            cmdsqlStr = " ALTER TABLE  TN_SQweb  Add cret  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Chkretrain is added to TN_Patern__Course as a bit with DEFAULT 0, so new course rows
            ' that omit it store 0.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' reday is added as Numeric and redate as datetime, both nullable.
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
            ' daywrite is a datetime. writeby, writeby6 and writeby7 are varchar(200), and
            ' writeby8 is Numeric. The suffixed names are separate columns, each needing its own
            ' statement.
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
            ' Resizes Patern_Name to varchar(249). If a stored value is longer than 249
            ' characters, the server refuses the change and the column stays as it was.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN Patern_Name    varchar (249)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' MODIFY is the SQL Anywhere form, which SQL Server does not accept, so on SQL Server
            ' this step is rejected and discarded. There, Patern_Reason ends as varchar(5000)
            ' through the ALTER COLUMN two blocks below.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  modify Patern_Reason    varchar (201)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Patern_descrition (spelled this way in the table) is widened to varchar(5000). SQL
            ' Server allows varchar lengths up to 8000, so 5000 fits without switching to
            ' varchar(max).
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
            ' Trainpasspoint is varchar(20), not a number, so comparisons on it are text
            ' comparisons: '9' sorts after '10'.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Trainpasspoint  varchar (20)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Checkby and Checkbyposi, both varchar(200), are added in consecutive steps.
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
            ' Adds column C as a nullable varchar(30), followed by pergg as a nullable Numeric.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add C varchar (30)  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add pergg Numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Chkweb and Hweb are bit columns with DEFAULT 0 on TN_TrainPerson. Hwebnew, despite
            ' the similar name, is varchar(200).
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
            cmdsqlStr = " ALTER TABLE  TN_TrainPerson  Add Hwebnew  varchar (200)  NULL   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            ' showweb, Ftfy1 and Ftfy2 are bits defaulting to 0 on TN_Patern__Course, and F12 is a
            ' nullable numeric.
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
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add F12  numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            ' These ADD statements create b1 to b18 as numeric. The float conversions for the same
            ' columns ran earlier in this method, so a column first created here keeps the numeric
            ' type until the next call of addf converts it.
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
            ' Columns that already exist from an earlier call reject these ADD statements. They
            ' keep the type the earlier conversion gave them, so a repeat call never turns a float
            ' column back into numeric.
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
            ' bid is a separate nullable numeric column after the numbered series.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add bid numeric  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Stastusposi is a nullable bit with no default, unlike mixsee below, which defaults
            ' to 0.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add Stastusposi bit  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add mixsee  bit  default 0   "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' TN_Professor is never created by this method, so adding Comeout succeeds only where
            ' that table already exists.
            cmdsqlStr = " ALTER TABLE  TN_Professor  Add Comeout bit  NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' one12 goes onto the table that vwTnAllow counts. The view selects only personid and
            ' the count, so adding a column here does not change it.
            cmdsqlStr = " ALTER TABLE  TN_TrainpersonAllow  Add one12  Numeric   NULL "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' oy is added to TN_Budget2, TN_Budget1 and TN_Budget. On adoConn = 1, empty
            ' TN_Budget1 and TN_Budget2 tables are dropped and recreated near the end of this
            ' method, and the recreated layouts include oy themselves, so they do not rely on
            ' these ALTER statements.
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
            ' TN_Patern_Professor, with a single underscore, is a different table from
            ' TN_Patern__Course. It gains Year (bracket-quoted as an identifier), one12 and
            ' Course_ID as nullable numerics.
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
        ' adoConn = 1 selects the block written in SQL Server DDL (bracketed names, IDENTITY,
        ' COLLATE Thai_CI_AS, ON [PRIMARY]). Any other value runs the block written with DEFAULT
        ' autoincrement, MODIFY and RENAME. TN_Planbudget, TN_TrainImporttant, TN_GroupReport,
        ' TN_Planposition, TN_Vt and TN_Alert are defined in both branches, so a change to one
        ' layout must be repeated in the other.
        If adoConn = 1 Then


            Try
                ' The pieces joined with & and line continuations form one CREATE TABLE statement;
                ' the tabs inside are only layout. Only Idk is NOT NULL and every other column is
                ' nullable, so a row can be inserted with just the values that are known.
                cmdsqlStr = "CREATE TABLE [TN_CancelQweb] (	[Idk] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[Patern_id] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[Companyid] [numeric](18, 0) NULL ," & _
                            "	[Lperson] [numeric](18, 0) NULL ," & _
                            "	[R1] [varchar] (1000) COLLATE Thai_CI_AS NULL ," & _
                            "	[RQ1] [bit] NULL ," & _
                            "	[RQ0] [bit] NULL ," & _
                            "	[RQ2] [bit] NULL ," & _
                            "	[RQ02] [bit] NULL ," & _
                            "	[Ap1] [varchar] (1000) COLLATE Thai_CI_AS NULL ," & _
                            "	[Ap2] [varchar] (1000) COLLATE Thai_CI_AS NULL ," & _
                            "	[Ap02] [varchar] (1000) COLLATE Thai_CI_AS NULL ," & _
                            "	[Ap0] [varchar] (1000) COLLATE Thai_CI_AS NULL ," & _
                            "	[Personf1] [numeric](18, 0) NULL ," & _
                            "	[dApq2] [datetime] NULL ," & _
                            "	[dApq1] [datetime] NULL ," & _
                            "	[dApq02] [datetime] NULL ," & _
                            "	[dApq0] [datetime] NULL ," & _
                            "	[Personf01] [numeric](18, 0) NULL ," & _
                            "	[Personf02] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_CancelQweb] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Idk]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_RefeedBack is keyed on the IDENTITY column IMPlanid. Weight, Result, Rating
                ' and Resultscore are float, so a score such as 3.5 is stored as given rather than
                ' rounded to a whole number.
                cmdsqlStr = " CREATE TABLE [TN_RefeedBack](	[IMPlanid] [numeric](18, 0) IDENTITY(1,1) NOT NULL,	[Implementtationplan] [varchar] (1000) COLLATE Thai_CI_AS NULL,	[Keyindicator] [varchar] (1000) COLLATE Thai_CI_AS NULL,	[Period] [varchar] (1000) COLLATE Thai_CI_AS NULL,	[Weight] [float] NULL,	[Result] [float] NULL,	[Rating] [float] NULL,	[Resultscore] [float] NULL,	[Remark]  [varchar] (1000) COLLATE Thai_CI_AS NULL,	[personid] [numeric](18, 0) NULL,	[patern_id] [numeric](18, 0) NULL,	[rnum] [numeric](18, 0) NULL,	[Recupdateby] [varchar] (1000) COLLATE Thai_CI_AS NULL, CONSTRAINT [PK_TN_RefeedBack] PRIMARY KEY  CLUSTERED 	(		[IMPlanid] 	)  ON [PRIMARY] ) ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' NOT FOR REPLICATION on the IDENTITY column means rows inserted by a replication
                ' agent keep the ids they arrive with. This SQL Server layout has the columns from
                ' Organize_ID through importtantID, which the layout in the other branch does not.
                ' Plan_n and Type_CourseID are in neither CREATE and come only from ALTER
                ' statements.
                cmdsqlStr = " CREATE TABLE [TN_Planbudget] (	[Bud_id] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," & _
                            "	[Course_ID1] [numeric](18, 0) NULL ," & _
                            "	[one121] [numeric](18, 0) NULL ," & _
                            "	[Year1] [numeric](18, 0) NULL ," & _
                            "	[Binprosessor] [float] NULL ," & _
                            "	[Binfood] [float] NULL ," & _
                            "	[BinDoc] [float] NULL ," & _
                            "	[BinOnside] [float] NULL ," & _
                            "	[BinOther] [float] NULL ," & _
                            "	[BinTotal] [float] NULL ," & _
                            "	[Organize_ID] [numeric](18, 0) NULL ," & _
                            "	[InstitueTrainID] [numeric](18, 0) NULL ," & _
                            "	[Patern_Time] [datetime] NULL ," & _
                            "	[Patern_EndTime] [datetime] NULL ," & _
                            "	[Patern_Date] [datetime] NULL ," & _
                            "	[Patern_End] [datetime] NULL ," & _
                            "	[Patern_Name] [varchar] (200) COLLATE Thai_CI_AS NULL ," & _
                            "	[Mounth1] [varchar] (200) COLLATE Thai_CI_AS NULL ," & _
                            "	[Companyid] [numeric](18, 0) NULL ," & _
                            "	[passtrain] [numeric](18, 0) NULL ," & _
                            "	[Patern_Hour] [numeric](18, 0) NULL ," & _
                            "	[Patern_point] [float] NULL ," & _
                            "	[importtantID] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_Planbudget] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Bud_id]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try


            Try
                ' TN_RQweb is keyed on Idk and holds ids, a varchar(50) patname and the datetime
                ' lday, all nullable.
                cmdsqlStr = " CREATE TABLE [TN_RQweb] (	[Idk] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[Rperson] [numeric](18, 0) NULL ," & _
                            "	[Rnum] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[Companyid] [numeric](18, 0) NULL ," & _
                            "	[Lperson] [numeric](18, 0) NULL ," & _
                            "	[patname] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[lday] [datetime] NULL ," & _
                            "	CONSTRAINT [PK_TN_RQweb] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Idk]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' TN_SQweb is created here, after the shared step that adds cret to it has already
                ' run. A freshly created TN_SQweb therefore lacks cret until the next call of
                ' addf.
                cmdsqlStr = " CREATE TABLE [TN_SQweb] (	[id_rr] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[patname] [varchar] (500) COLLATE Thai_CI_AS NULL ," & _
                            "	[Rnum] [numeric](18, 0) NULL ," & _
                            "	[sday] [datetime] NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ,[companyid] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_SQweb] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[id_rr]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_GroupReport holds three varchar(50) group names per ID_Company. ID_Company is
                ' nullable and has no uniqueness constraint, so several rows for one company are
                ' accepted.
                cmdsqlStr = " CREATE TABLE [TN_GroupReport] (	[ID_GroupReport] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[ID_Company] [numeric](18, 0) NULL ," & _
                            "	[Group1] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[Group2] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[Group3] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	CONSTRAINT [PK_TN_GroupReport] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[ID_GroupReport]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_Planposition links PositionID to Patern_ID and CompanyID, with planposiid as
                ' the identity key. No foreign keys are declared, so the database does not check
                ' that the referenced ids exist.
                cmdsqlStr = " CREATE TABLE [TN_Planposition] (	[planposiid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[PositionID] [numeric](18, 0) NULL ," & _
                            "	[Patern_ID] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL," & _
                            "	CONSTRAINT [PK_TN_Planposition] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[planposiid]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY] "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_Vt and TN_Alert both call their key Vt_id, but they are separate tables with
                ' separate IDENTITY sequences. TN_Alert names its text column Vtname, without the
                ' underscore.
                cmdsqlStr = " CREATE TABLE [TN_Vt] ([Vt_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[Vt_name] [varchar] (300) COLLATE Thai_CI_AS NULL ," & _
                            "	[Vt_N] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL,[Patern_ID] [numeric](18, 0) NULL" & _
                            "	CONSTRAINT [PK_TN_Vt] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Vt_id]" & _
                            "	)  ON [PRIMARY]" & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                cmdsqlStr = " CREATE TABLE [TN_Alert] ([Vt_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[Vtname] [varchar] (300) COLLATE Thai_CI_AS NULL ," & _
                            "	[Vt_N] [numeric](18, 0) NULL ,[CompanyID] [numeric](18, 0) NULL,[Vad] [varchar] (300) COLLATE Thai_CI_AS NULL " & _
                            "	CONSTRAINT [PK_TN_alert] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Vt_id]" & _
                            "	)  ON [PRIMARY]" & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try


            Try
                ' DataSet33 merges PNM_Cmb1 to PNM_Cmb6 and PNM_Position into one ID, Code, name
                ' list, shifting each source's id by its own multiple of 100000. For example,
                ' Cmb3ID 42 becomes 300042 and PositionID 5 becomes 700005. The shift keeps ids
                ' from different sources apart only while each source id stays below 100000. UNION
                ' also drops rows that are identical in all three columns.
                cmdsqlStr = " CREATE VIEW DataSet33 AS SELECT     Cmb1ID + 100000 AS ID, Cmb1Code AS Code, Cmb1NameT AS name FROM         PNM_Cmb1 UNION SELECT     Cmb2ID + 200000 AS ID, Cmb2Code AS Code, Cmb2NameT AS name FROM         PNM_Cmb2 UNION SELECT     Cmb3ID + 300000 AS ID, Cmb3Code AS Code, Cmb3NameT AS name FROM         PNM_Cmb3 UNION SELECT     Cmb4ID + 400000 AS ID, Cmb4Code AS Code, Cmb4NameT AS name FROM         PNM_Cmb4 UNION SELECT     Cmb5ID + 500000 AS ID, Cmb5Code AS Code, Cmb5NameT AS name FROM         PNM_Cmb5 UNION SELECT     Cmb6ID + 600000 AS ID, Cmb6Code AS Code, Cmb6NameT AS name FROM         PNM_Cmb6 UNION SELECT     PositionID + 700000 AS ID, PositionCode AS Code, PositionNameT AS name FROM         PNM_Position"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' percentG, percentto, pointg and pointto are varchar(50), so any range test done
                ' on them as text compares character by character: '100' sorts before '20'.
                cmdsqlStr = " CREATE TABLE [TN_PercentGrade] (	[Percent_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[percentG] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[Grade] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[Tmp_PersonID] [numeric](18, 0) NULL ," & _
                            "	[patern_id] [numeric](18, 0) NULL ," & _
                            "	[percentto] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[pointg] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[pointto] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	CONSTRAINT [PK_TN_PercentGrade] PRIMARY KEY  CLUSTERED " & _
                            "	(            [Percent_id]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' The identity column ID comes last in the column list, which does not affect its
                ' role as the clustered key. The constraint name PK_Test1 must be unique in the
                ' database, or this CREATE fails.
                cmdsqlStr = " CREATE TABLE [TN_6Combo_couse] (	[Cm] [numeric](18, 0) NULL ," & _
                            "	[IDCm] [numeric](18, 0) NULL ," & _
                            "	[Course_id] [numeric](18, 0) NULL ," & _
                            "	[Cm_ID] [numeric](18, 0) NULL ," & _
                            "	[ID] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	CONSTRAINT [PK_Test1] PRIMARY KEY  CLUSTERED " & _
                            "	(            [ID] )  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_Typeperson, TN_PerSontest and TN_LastPersonTest are created in this order.
                ' TN_PerSontest refers to idtype and TN_LastPersonTest to idperson by value only,
                ' without declared foreign keys.
                cmdsqlStr = "   CREATE TABLE [TN_Typeperson] (	[idtype] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[typename] [varchar] (1200) COLLATE Thai_CI_AS NULL ," & _
                            "	[typesta] [bit] NULL ," & _
                            "	CONSTRAINT [PK_TN_Typeperson] PRIMARY KEY  CLUSTERED " & _
                            "	(                [idtype]	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                cmdsqlStr = "  CREATE TABLE [TN_PerSontest] (	[idperson] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[idtype] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[patern_id] [numeric](18, 0) NULL ," & _
                            "	[levelper] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_PerSontest] PRIMARY KEY  CLUSTERED " & _
                            "	(            [idperson]	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try

                ' TN_LastPersonTest holds a varchar(250) reasonlast and a nullable bit laststa for
                ' each idperson and patern_id.
                cmdsqlStr = "  CREATE TABLE [TN_LastPersonTest] (	[id_last] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[idperson] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[reasonlast] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                            "	[laststa] [bit] NULL ," & _
                            "	[patern_id] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_LastPersonTest] PRIMARY KEY  CLUSTERED " & _
                            "	(            [id_last]	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' levelper is added right after TN_LastPersonTest is created. Unlike the shared
                ' ALTER statements at the top, this step succeeds in the same call that first
                ' creates the table.
                cmdsqlStr = " ALTER TABLE  TN_LastPersonTest  Add levelper Numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_Newbang and TN_Newapp hold per-person bit columns. Each bit is nullable, so a
                ' value never written reads as NULL rather than 0.
                cmdsqlStr = "  CREATE TABLE [TN_Newbang] (	[Tnewid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[patern_id] [numeric](18, 0) NULL ," & _
                            "	[course_id] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[cT] [bit] NULL ," & _
                            "	[pT] [bit] NULL ," & _
                            "	[copyT] [bit] NULL ," & _
                            "	CONSTRAINT [PK_TN_Newbang] PRIMARY KEY  CLUSTERED " & _
                            "	(            [Tnewid])  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                cmdsqlStr = "    CREATE TABLE [TN_Newapp] (	[newid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[bang] [bit] NULL ," & _
                            "	[tamgroup] [bit] NULL ," & _
                            "	[auto] [bit] NULL ," & _
                            "	[copyt] [bit] NULL ," & _
                            "	CONSTRAINT [PK_TN_Newapp] PRIMARY KEY  CLUSTERED " & _
                            "	(            [newid]	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' TN_Rsit holds three varchar(200) name columns, keyed by rsit_id.
                cmdsqlStr = " CREATE TABLE [TN_Rsit] (	[rsit_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[rsit_name1] [varchar] (200) COLLATE Thai_CI_AS NULL ," & _
                            "	[rsit_name2] [varchar] (200) COLLATE Thai_CI_AS NULL ," & _
                            "	[rsit_namereal] [varchar] (200) COLLATE Thai_CI_AS NULL ," & _
                            "	CONSTRAINT [PK_TN_Rsit] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[rsit_id]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' Q_name is varchar(5000). PNumprof also appears in TN_Proftest below and is the
                ' only column the two tables share.
                cmdsqlStr = " CREATE TABLE [TN_ProfQ] (	[Qp_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[Q_name] [varchar] (5000) COLLATE Thai_CI_AS NULL ," & _
                            "	[PNumprof] [numeric](18, 0) NULL ," & _
                            "	[Sw] [bit] NULL ," & _
                            "	[N_Q] [numeric](18, 0) NULL ," & _
                            "	CONSTRAINT [PK_TN_ProfQ] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[Qp_id]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' TN_ProfResult declares no primary key, so it is a heap, and repeated rows with
                ' the same patern_id, personid, professor_id and QP_id are all accepted. QP_id
                ' matches TN_ProfQ's Qp_id by name only, and S1 to S5 are five separate nullable
                ' bits.
                cmdsqlStr = " CREATE TABLE [TN_ProfResult] (	[PTestid] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," & _
                            "	[patern_id] [numeric](18, 0) NULL ," & _
                            "	[personid] [numeric](18, 0) NULL ," & _
                            "	[professor_id] [numeric](18, 0) NULL ," & _
                            "	[QP_id] [numeric](18, 0) NULL ," & _
                            "	[S1] [bit] NULL ," & _
                            "	[S2] [bit] NULL ," & _
                            "	[S3] [bit] NULL ," & _
                            "	[S4] [bit] NULL ," & _
                            "	[S5] [bit] NULL ," & _
                            "	[reasonper] [varchar] (5000) COLLATE Thai_CI_AS NULL " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' userp gets the named default constraint DF_TN_Proftest_use with value 0, so an
                ' insert that omits userp stores 0 rather than NULL.
                cmdsqlStr = " CREATE TABLE [TN_Proftest] (	[proftestid] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "	[proftest_name] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                            "	[p1] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                            "	[p2] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                            "	[p3] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[p4] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[p5] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	[PNumprof] [numeric](18, 0) NULL ," & _
                            "	[userp] [bit] NULL CONSTRAINT [DF_TN_Proftest_use] DEFAULT (0)," & _
                            "	CONSTRAINT [PK_TN_Proftest] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[proftestid]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try


            Try
                ' TN_Icom is created with the single varchar(50) column icom. point2 and
                ' chknewneed, added near the top of this method, therefore appear only on a later
                ' call. The first icom value is read at the end of this method to decide whether
                ' extra course columns are added.
                cmdsqlStr = " CREATE TABLE [TN_Icom] (	[icom_id] [numeric](18, 0) IDENTITY (1, 1) NOT NULL ," & _
                            "[icom] [varchar] (50) COLLATE Thai_CI_AS NULL ," & _
                            "	CONSTRAINT [PK_TN_Icom] PRIMARY KEY  CLUSTERED " & _
                            "	(" & _
                            "		[icom_id]" & _
                            "	)  ON [PRIMARY] " & _
                            ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try



            Try
                ' TN_TrainImporttant is created just before importtantCode is added to it in the
                ' next block, so both take effect in the same call.
                cmdsqlStr = " CREATE TABLE [TN_TrainImporttant] (	[importtantID] [numeric](18, 0) IDENTITY (1, 1) NOT FOR REPLICATION  NOT NULL ," & _
                           "	[importtantName] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                           "	[importtantNameE] [varchar] (250) COLLATE Thai_CI_AS NULL ," & _
                           "	CONSTRAINT [PK_TN_TrainImporttant] PRIMARY KEY  CLUSTERED " & _
                           "	(" & _
                           "		[importtantID]" & _
                           "	)  ON [PRIMARY] " & _
                           ") ON [PRIMARY]"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                cmdsqlStr = " ALTER TABLE  TN_TrainImporttant  Add importtantCode  varchar (200)  NULL   "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' Type_CourseID is added after the CREATE of TN_Planbudget above, so a newly
                ' created TN_Planbudget gets it in this same call.
                cmdsqlStr = " ALTER TABLE  TN_Planbudget  Add Type_CourseID Numeric  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' code3870web and code3870webpass run only on this branch, after all of its tables
            ' exist. They are called outside any Try, so an exception from either ends addf and
            ' skips everything from the oldyear view onward.
            code3870web()

            code3870webpass()
        Else
            ' On this branch, UpdateSybase runs before any of the CREATE statements below, also
            ' outside a Try, so an exception from it ends addf before they run.
            UpdateSybase()
            Try
                ' DEFAULT autoincrement gives Bud_id a server-generated number when an insert
                ' omits it, in place of IDENTITY, and numeric(30,6) keeps six decimal places. The
                ' layout has only the first ten columns of the SQL Server form, Bud_id through
                ' BinTotal, with numeric instead of float for the amounts.
                cmdsqlStr = "CREATE TABLE  TN_Planbudget (	Bud_id numeric(30,6) NOT NULL DEFAULT autoincrement," & _
                            "	Course_ID1 numeric(30,6) NULL," & _
                            "	one121 numeric(30,6) NULL, Year1 numeric(30,6) NULL," & _
                            "	Binprosessor numeric(30,6) NULL," & _
                            "	Binfood numeric(30,6) NULL," & _
                            "	BinDoc numeric(30,6) NULL," & _
                            "	BinOnside numeric(30,6) NULL," & _
                            "	BinOther numeric(30,6) NULL," & _
                            "	BinTotal numeric(30,6) NULL," & _
                            "	PRIMARY KEY ( Bud_id ))"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' In this branch, TN_TrainImporttant never receives importtantCode, which the SQL
                ' Server branch adds.
                cmdsqlStr = " CREATE TABLE TN_TrainImporttant (	importtantID numeric(30,6)NOT NULL DEFAULT autoincrement,	importtantName varchar(250) NULL,importtantNameE varchar(250) NULL,	PRIMARY KEY ( importtantID ))"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' TN_CancelQ and TN_CancelTr are created only in this branch. The SQL Server
                ' branch creates TN_CancelQweb and neither of these.
                cmdsqlStr = "CREATE TABLE TN_CancelQ (	CancelNum numeric(30,6) NOT NULL DEFAULT autoincrement,	CancelQ numeric(30,6) NULL,	CancelQName varchar(5000) NULL,	CancelB bit NULL,	PRIMARY KEY ( CancelNum ))"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                cmdsqlStr = " CREATE TABLE TN_CancelTr (	PaternID1 numeric(30,6) NOT NULL DEFAULT autoincrement,	Patern_ID numeric(30,6) NULL,	personId numeric(30,6) NULL,	CancelNum numeric(30,6) NULL,	PRIMARY KEY ( PaternID1 ))"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' ID_GroupReport is numeric(18,0) here, while the TN_Planbudget and cancel ids
                ' above use numeric(30,6). Autoincrement supplies whole numbers in both cases.
                cmdsqlStr = " CREATE TABLE TN_GroupReport (	ID_GroupReport numeric(18,0) NOT NULL DEFAULT autoincrement,ID_Company numeric(18,0) NULL,	Group1 varchar(50) NULL,	Group2 varchar(50) NULL,	Group3 varchar(50) NULL,	PRIMARY KEY ( ID_GroupReport ))"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                cmdsqlStr = " CREATE TABLE TN_Planposition (	planposiid numeric(18,0) NOT NULL DEFAULT autoincrement ,	PositionID numeric(18, 0) NULL ," & _
                            "	Patern_ID numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL," & _
                            "	PRIMARY KEY ( planposiid )) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' TN_Vt is created here with the column Vt_name. The RENAME at the end of this
                ' branch affects only a TN_Vt that has a Vtname column instead.
                cmdsqlStr = " CREATE TABLE TN_Vt (	Vt_id numeric(18,0) NOT NULL DEFAULT autoincrement ,	Vt_name varchar(300) NULL ," & _
                            "	Vt_N numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL,Patern_ID numeric(18, 0) NULL," & _
                            "	PRIMARY KEY ( Vt_id )) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                cmdsqlStr = " CREATE TABLE TN_Alert (	Vt_id numeric(18,0) NOT NULL DEFAULT autoincrement ,	Vtname varchar(300) NULL ," & _
                            "	Vt_N numeric (18, 0) NULL ,CompanyID numeric(18, 0) NULL ,Vad varchar(300) NULL ," & _
                            "	PRIMARY KEY ( Vt_id )) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                ' MODIFY changes oy to numeric(30,0) on each budget table. From here on, each
                ' statement is followed by CommitTransaction, which the earlier steps do not call.
                ' If ExecuteNonQuery throws, control jumps to the Catch and that step's commit is
                ' skipped.
                cmdsqlStr = " ALTER TABLE  TN_Budget  MODIFY oy numeric(30,0) "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try
            Try
                ' The drop-and-rebuild of empty budget tables further down runs only when adoConn
                ' = 1. On this branch, TN_Budget1 keeps the type set here.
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
                ' Renames Vtname to Vt_name. Where TN_Vt already has Vt_name, as the CREATE above
                ' defines it, the statement fails and is discarded.
                cmdsqlStr = " ALTER TABLE TN_Vt RENAME Vtname TO Vt_name"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception

            End Try


        End If

        Try

            ' date1 is called with StartDate and GETDATE(). SQL Server requires a scalar user
            ' function to be called with its schema, hence dbo.date1, while the other branch calls
            ' it unqualified. The view exposes PersonCode, PersonID and oo, the result of that
            ' call.
            If adoConn = 1 Then

                cmdsqlStr = " CREATE VIEW oldyear AS SELECT     PersonCode, dbo.date1(StartDate, GETDATE()) AS oo, PersonID FROM         PNT_Person "
            Else
                cmdsqlStr = " CREATE VIEW oldyear AS SELECT     PersonCode, date1(StartDate, GETDATE()) AS oo, PersonID FROM         PNT_Person "

            End If
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
            ' CommitTransaction runs on both branches here. When CREATE VIEW fails because oldyear
            ' already exists, the commit is skipped along with it.
            cExecute.CommitTransaction()
        Catch ex As Exception

        End Try

        ' The next part loads TN_Budget1 into ds as the table b1ud, so its row count can decide
        ' whether the table is rebuilt.
        sql = "select * from TN_Budget1 "
        Try
            ' Clearing first keeps rows from an earlier call out of the count. If ds has no b1ud
            ' table yet, Tables("b1ud") returns Nothing and Clear throws, which the empty Catch
            ' absorbs.
            ds.Tables("b1ud").Clear()
        Catch ex As Exception

        End Try

        ' Not inside a Try: if TN_Budget1 does not exist and GetDataset passes the error on, addf
        ' ends here.
        da.GetDataset(ds, sql, "b1ud")
        ' s3 is declared here but assigned only from TN_icom below. It stays Nothing if that read
        ' fails.
        Dim s3 As String
        ' Only an empty TN_Budget1 is rebuilt, and only when adoConn = 1. With 0 rows, the table
        ' is dropped and recreated with Cmb2ID, Budget_ID, Budget_Value and oy. With 1 or more
        ' rows, it is left exactly as it is, whatever columns it has.
        If ds.Tables("b1ud").Rows.Count = 0 Then
            If adoConn = 1 Then
                Try
                    ' If the DROP fails, the CREATE below also fails because the table is still
                    ' there, and both errors are discarded.
                    cmdsqlStr = " drop table TN_Budget1 "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception

                End Try

                Try
                    ' Budget_ID is a numeric(30,0) IDENTITY, while oy is numeric(18,0). The
                    ' rebuild replaces whatever oy type the earlier ALTER gave the table.
                    cmdsqlStr = " CREATE TABLE [TN_Budget1] (	[Cmb2ID] [numeric](18, 0)  NULL ," & _
                                "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," & _
                                "	[Budget_Value] [numeric](30, 0) NULL ," & _
                                "	[oy] [numeric](18, 0) NULL ," & _
                                "	CONSTRAINT [PK_TN_Budget1] PRIMARY KEY  CLUSTERED " & _
                                "	(		[Budget_ID]	)  ON [PRIMARY] " & _
                                ") ON [PRIMARY] "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Else
            End If

        End If

        sql = "select * from TN_Budget2 "
        Try
            ' Same guard as for b1ud: a missing b2ud table makes Clear throw, and the error is
            ' absorbed.
            ds.Tables("b2ud").Clear()
        Catch ex As Exception

        End Try

        Try
            ' Here the load itself is guarded. When it throws, the Catch creates TN_Budget2 in SQL
            ' Server form, without checking adoConn, and loads again. Those steps have no Try of
            ' their own, so if the CREATE or the second load fails, the exception leaves addf.
            da.GetDataset(ds, sql, "b2ud")
        Catch ex As Exception
            cmdsqlStr = " CREATE TABLE [TN_Budget2] (	[Cmb3ID] [numeric](18, 0)  NULL ," & _
                                 "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," & _
                                 "	[Budget_Value] [numeric](30, 0) NULL ," & _
                                 "	[oy] [numeric](18, 0) NULL ," & _
                                 "	CONSTRAINT [PK_TN_Budget2] PRIMARY KEY  CLUSTERED " & _
                                 "	(		[Budget_ID]	)  ON [PRIMARY] " & _
                                 ") ON [PRIMARY] "
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
            da.GetDataset(ds, sql, "b2ud")
        End Try
        ' An empty TN_Budget2 goes through the same drop-and-recreate as TN_Budget1 when adoConn =
        ' 1. A table just created in the Catch above is empty, so it is dropped and created again
        ' with the same layout in the same call.
        If ds.Tables("b2ud").Rows.Count = 0 Then
            If adoConn = 1 Then
                Try
                    cmdsqlStr = " drop table TN_Budget2 "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception

                End Try

                Try
                    ' Same layout as in the Catch above, with Cmb3ID where TN_Budget1 has Cmb2ID.
                    cmdsqlStr = " CREATE TABLE [TN_Budget2] (	[Cmb3ID] [numeric](18, 0) NULL ," & _
                                "	[Budget_ID] [numeric](30, 0) IDENTITY (1, 1) NOT NULL ," & _
                                "	[Budget_Value] [numeric](30, 0) NULL ," & _
                                "	[oy] [numeric](18, 0) NULL ," & _
                                "	CONSTRAINT [PK_TN_Budget2] PRIMARY KEY  CLUSTERED " & _
                                "	(		[Budget_ID]	)  ON [PRIMARY] " & _
                                ") ON [PRIMARY] "
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Else

            End If

        End If
        ' Reads the icom column of TN_icom into b2uda. Only the first row's first value is used.
        sql = "select icom  from TN_icom"
        Try
            ds.Tables("b2uda").Clear()
        Catch ex As Exception

        End Try

        ' Unguarded, like the TN_Budget1 load: a missing TN_icom ends addf here.
        da.GetDataset(ds, sql, "b2uda")
        Try
            ' Rows(0) throws when TN_icom has no rows, and converting DBNull to String throws when
            ' the first icom is NULL. In both cases the Catch leaves s3 as Nothing.
            s3 = ds.Tables("b2uda").Rows(0).Item(0)
        Catch ex As Exception

        End Try

        ' VB compares Nothing as an empty string, so an empty TN_icom or a NULL first value makes
        ' this test False. The columns b111 to b1117 are added only when the first row's icom
        ' equals "sampleuser". The SELECT has no ORDER BY, so with several rows the server decides
        ' which value comes first.
        If s3 = "sampleuser" Then

            Try
                ' Each column is first added as a nullable numeric. Unlike b1 to b18, the float
                ' conversions here follow the ADD statements, so on the first matching call each
                ' new column is created and converted in the same pass.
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
                ' b1110 to b1117 continue the series as separate columns, each added on its own.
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
                ' Converts each column to float with ALTER COLUMN. Where the engine rejects this
                ' form, the column stays numeric.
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
                ' b1118 has no ADD in this block, so this conversion changes it only if
                ' TN_Patern__Course already has that column.
                cmdsqlStr = " ALTER TABLE  TN_Patern__Course  ALTER COLUMN b1118    float  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception

            End Try
        End If

    End Sub

End Class
