''' <summary>
''' Each method empties one named table in the shared dataset, refills it through the late-bound
''' GetDataset of the passed data access object, and returns the same dataset instance.
''' </summary>
Public Class GetMasterData


    ''' <summary>
    ''' Loads every row of ADM_tblLabel into the dataset table keyed tblLabel. The dataset key
    ''' differs from the database table name, so callers must look the rows up as tblLabel.
    ''' </summary>
    Function GettblLabel(ByVal dsName As DataSet, ByVal daName As Object) As DataSet
        Try
            dsName.Tables("tblLabel").Clear()
            ' If the table does not exist yet, Tables returns Nothing and Clear throws; the empty
            ' Catch lets the first load go on. Reset is then skipped, so it only runs when the
            ' table already exists.
            FileSystem.Reset()

        Catch ex As Exception

        End Try

        ' sql is not declared in this method, so the text goes into a variable that lives outside
        ' it. Each loader overwrites that variable just before its own GetDataset call, so the
        ' assignment and the call must stay next to each other.
        sql = "select * from ADM_tblLabel"
        ' daName is typed Object, so GetDataset is bound at run time. An object without that
        ' member fails here. This call sits outside the Try, so that failure, or a failing query,
        ' goes to the caller instead of being swallowed.
        daName.GetDataset(dsName, sql, "tblLabel")
        Return dsName
    End Function

    ''' <summary>
    ''' Builds a fixed list of ten comparison operators in memory without touching the database. It
    ''' adds that list to ds_Table and returns the same dataset.
    ''' </summary>
    Public Function TAM_Case(ByVal ds_Table As DataSet) As DataSet
        Dim tb_Table As DataTable
        Dim dr_Table As DataRow
        Dim ic_aryRow As Integer
        Dim ua_aryCase() As String = _
        {"=", ">", "<", "<>", "OR", "AND", "BETWEEN", "IN", "NOT IN", "(  )"}


        ' Tables.Add throws if ds_Table already holds a table named TAM_Case, so this may only run
        ' once per dataset.
        tb_Table = New DataTable
        tb_Table.TableName = "TAM_Case"
        tb_Table.Columns.Add(New DataColumn("ID", GetType(Integer)))
        tb_Table.Columns.Add(New DataColumn("P_Name", GetType(String)))
        ' The table must be in the dataset before the loop, because every later step finds it
        ' again by the name TAM_Case.
        ds_Table.Tables.Add(tb_Table)
        Try
            ' The table was added a moment ago with no rows, so Clear removes nothing here, and
            ' Reset is the only visible effect of this block.
            ds_Table.Tables("TAM_Case").Clear()
            ' FileSystem.Reset closes every file opened through FileOpen in the whole program, not
            ' only a file linked to this table, so any open FileOpen handle elsewhere is lost when
            ' this runs.
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        ' The loop bound must equal the operator array length. ID is the position plus one, so ID
        ' 1 is "=" and ID 10 is "(  )".
        For ic_aryRow = 1 To 10
            ' NewRow gives a row with this table's ID and P_Name columns. The row only becomes
            ' part of the table when Rows.Add runs.
            dr_Table = ds_Table.Tables("TAM_Case").NewRow
            dr_Table("ID") = ic_aryRow
            ' For example, ic_aryRow = 8 reads ua_aryCase(7), which is "IN", and stores it with ID
            ' 8.
            dr_Table("P_Name") = ua_aryCase(ic_aryRow - 1)
            ds_Table.Tables("TAM_Case").Rows.Add(dr_Table)
        Next ic_aryRow
        Return ds_Table
    End Function

    ''' <summary>
    ''' Loads only the first labels of ADM_tblLabel, leaving the full list loaded by GettblLabel
    ''' untouched.
    ''' </summary>
    Function GettblLabelwhere(ByVal dsName As DataSet, ByVal daName As Object) As DataSet
        Try
            ' Uses its own table name, so the three-row subset never replaces the full list kept
            ' in tblLabel.
            dsName.Tables("tblLabel13").Clear()
            FileSystem.Reset()

        Catch ex As Exception

        End Try
        ' Returns only IDs 1, 2 and 3.
        sql = "select * from ADM_tblLabel where ID >0 and ID < 4   "
        ' Calling this twice first empties tblLabel13 and then refills it, so the three rows are
        ' not duplicated.
        daName.GetDataset(dsName, sql, "tblLabel13")
        Return dsName
    End Function
    ''' <summary>
    ''' Reads PNM_Position into the dataset table Position, sorted by PositionID.
    ''' </summary>
    Function GetPosition(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Position").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Position Order By PositionID"
        ' getDataset is written in lowercase here, but it still reaches GetDataset, because Visual
        ' Basic late binding matches member names without regard to case.
        daName.getDataset(dsName, sql, "Position")
        Return dsName
    End Function

    ''' <summary>
    ''' Reads TN_Typeperson into the dataset table typetest, ordered by idtype.
    ''' </summary>
    Function Gettypetest(ByVal dsName As DataSet, ByVal daName As Object) As DataSet
        Try
            dsName.Tables("typetest").Clear()
            FileSystem.Reset()

        Catch ex As Exception

        End Try

        sql = "select * from TN_Typeperson Order By idtype"

        daName.getDataset(dsName, sql, "typetest")
        Return dsName
    End Function
    ''' <summary>
    ''' Reads a short person list into personpp. The query selects only five columns, so code using
    ''' personpp can rely on those columns alone.
    ''' </summary>
    Function Getpersontr(ByVal dsName As DataSet, ByVal daName As Object) As DataSet
        Try
            dsName.Tables("personpp").Clear()
            FileSystem.Reset()

        Catch ex As Exception

        End Try
        ' Only rows with ResignStatus = 1 are kept. Sorting by code and then company places rows
        ' that share a PersonCode next to each other.
        sql = "select  personid,PersonCode,FnameT,LnameT,StartDate from pnt_person where ResignStatus = 1 " & _
        " Order By personcode,companyid"
        daName.getDataset(dsName, sql, "personpp")
        Return dsName
    End Function

    ''' <summary>
    ''' Reads all of TN_Course into a dataset table with the same name.
    ''' </summary>
    Public Function GetCourse(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet
        Try
            ds_Table.Tables("TN_Course").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_Course"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Course")
        Return ds_Table
    End Function

    ''' <summary>
    ''' Reads TN_Patern__Course rows for one company into the dataset table yr.
    ''' </summary>
    Public Function Getyear(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet
        Try
            ds_Table.Tables("yr").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        ' CompanyID is not a parameter. Its value is read when this line runs and joined into the
        ' SQL text as it is. For example, CompanyID 5 gives "where Companyid = 5". A change of
        ' company therefore needs this method to be called again.
        sqlStr = "select *  from TN_Patern__Course " & _
                " where Companyid = " & CompanyID & ""
        da_Table.GetDataset(ds_Table, sqlStr, "yr")
        Return ds_Table
    End Function
    ''' <summary>
    ''' Reads the distinct month values of TN_TrainPersonAllow into the dataset table mounth.
    ''' </summary>
    Public Function Getmounth(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet
        Try
            ds_Table.Tables("mounth").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        ' Distinct applies to the mounth and one12 pair. A month stored with two different one12
        ' values appears twice.
        sqlStr = "select distinct mounth,one12 from TN_TrainPersonAllow order by one12"
        da_Table.GetDataset(ds_Table, sqlStr, "mounth")
        Return ds_Table
    End Function
    ''' <summary>
    ''' Reads all of TN_Type_Course into a dataset table with the same name.
    ''' </summary>
    Public Function GetTypetrain(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet
        Try
            ds_Table.Tables("TN_Type_Course").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_Type_Course"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Type_Course")
        Return ds_Table
    End Function
    ''' <summary>
    ''' GetCmb1 through GetCmb6 share one shape: each reads PNM_CmbN into the dataset table CmbN,
    ''' ordered by CmbNCode.
    ''' </summary>
    Function GetCmb1(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb1").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        ' Ordering by Cmb1Code keeps the rows in code order, without any sorting afterwards.
        sql = "select * from PNM_Cmb1 Order By Cmb1Code"
        daName.getDataset(dsName, sql, "Cmb1")
        Return dsName
    End Function

    Function GetCmb2(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb2").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Cmb2 Order By Cmb2Code"
        daName.getDataset(dsName, sql, "Cmb2")
        Return dsName
    End Function

    Function GetCmb3(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb3").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Cmb3 Order By Cmb3Code"
        daName.getDataset(dsName, sql, "Cmb3")
        Return dsName
    End Function

    Function GetCmb4(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb4").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Cmb4 Order By Cmb4Code"
        daName.getDataset(dsName, sql, "Cmb4")
        Return dsName

    End Function

    ''' <summary>
    ''' Same pattern as GetCmb1, for PNM_Cmb5 and the dataset table Cmb5.
    ''' </summary>
    Function GetCmb5(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb5").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Cmb5 Order By Cmb5Code"
        daName.getDataset(dsName, sql, "Cmb5")
        Return dsName
    End Function

    ''' <summary>
    ''' Same pattern as GetCmb1, for PNM_Cmb6 and the dataset table Cmb6.
    ''' </summary>
    Function GetCmb6(ByVal dsName As DataSet, ByVal daName As Object) As DataSet

        Try
            dsName.Tables("Cmb6").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try

        sql = "select * from PNM_Cmb6 Order By Cmb6Code"
        daName.getDataset(dsName, sql, "Cmb6")
        Return dsName
    End Function


    '---TN_InstitueTrain---
    Public Function GetInstitue(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("TN_InstitueTrain").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        ' Every column and row of TN_InstitueTrain is read, with no filter or order.
        sqlStr = "select *  from TN_InstitueTrain"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_InstitueTrain")
        Return ds_Table
    End Function
    ''' <summary>
    ''' Loads every person row and column into PNT_Person. Getpersontr, by contrast, keeps five
    ''' columns of resign-status-1 rows under personpp.
    ''' </summary>
    Public Function Getperson(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("PNT_Person").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from PNT_Person"
        da_Table.GetDataset(ds_Table, sqlStr, "PNT_Person")
        Return ds_Table
    End Function
    '--GetProfessor---
    Public Function GetProfessor(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("TN_Professor").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_Professor"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Professor")
        Return ds_Table
    End Function
    ''' <summary>
    ''' Reads the same database table as GettblLabel, but stores it under the key ADM_tblLabel. Both
    ''' copies can therefore sit in one dataset at the same time.
    ''' </summary>
    Public Function GetAdm_tbllabel(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("ADM_tblLabel").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from ADM_tblLabel"
        da_Table.GetDataset(ds_Table, sqlStr, "ADM_tblLabel")
        Return ds_Table
    End Function
    Public Function GetAdm_tbllabel16(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ' Fills the same ADM_tblLabel table as GetAdm_tbllabel, so whichever of the two runs
            ' last decides its contents, here IDs below 7.
            ds_Table.Tables("ADM_tblLabel").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        ' The where clause is applied by the database, so rows with id 7 or higher never reach the
        ' dataset.
        sqlStr = "select *  from ADM_tblLabel where id < 7"
        da_Table.GetDataset(ds_Table, sqlStr, "ADM_tblLabel")
        Return ds_Table
    End Function
    Public Function GetOrganize(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("TN_Organize").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_Organize"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Organize")
        Return ds_Table
    End Function
    Public Function GetTN_Type_PaternID(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("TN_Type_Patern").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_Type_Patern"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Type_Patern")
        Return ds_Table
    End Function
    ''' <summary>
    ''' Reads TN_GroupCourse into a dataset table with the same name, in Group_ID order.
    ''' </summary>
    Public Function GetGroupCourse(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet

        Try
            ds_Table.Tables("TN_GroupCourse").Clear()
            FileSystem.Reset()
        Catch ex As Exception

        End Try
        sqlStr = "select *  from TN_GroupCourse order by Group_ID"
        da_Table.GetDataset(ds_Table, sqlStr, "TN_GroupCourse")
        Return ds_Table
    End Function
    Public Function GetTN_Tmppass(ByVal ds_Table As DataSet, ByVal da_Table As Object) As DataSet
        ' Unlike the other loaders, this one does not call FileSystem.Reset.
        Try
            ' Clear still sits inside the Try, so a missing TN_Tmppass table on the first load is
            ' skipped in the same way as in the other loaders.
            ds_Table.Tables("TN_Tmppass").Clear()
        Catch ex As Exception
        End Try
        ' Reads every row of TN_Tmppass into a dataset table with the same name and returns the
        ' dataset that was passed in.
        sqlStr = "select *  from TN_Tmppass "
        da_Table.GetDataset(ds_Table, sqlStr, "TN_Tmppass")
        Return ds_Table
    End Function

End Class
