Imports WindowsApplication1

''' <summary>Mydata and connExecute through the SQL Anywhere stand-in on PostgreSQL.</summary>
Public Class DataLayerTests
    Public Sub New()
        TestDb.Connect()
        Exec("drop table if exists tst_item")
        Exec("create table tst_item (ID numeric(18,0) NOT NULL DEFAULT autoincrement, Name varchar(50) NULL, Qty numeric(18,2) NULL, Made datetime NULL, PRIMARY KEY (ID))")
    End Sub

    Private Shared Function Count() As Integer
        Return CInt(Scalar("select count(*) from tst_item"))
    End Function

    <Fact>
    Public Sub GetDataset_AppendsOnRefill_AndThrowsOnSqlError()
        Exec("insert into tst_item (Name) values (?)", "a")
        Dim da As New Mydata(adoConn, "")
        Dim ds As New DataSet
        da.GetDataset(ds, "select * from tst_item", "t")
        da.GetDataset(ds, "select * from DBA.tst_item", "t")
        Assert.Equal(2, ds.Tables("t").Rows.Count)
        ds.Tables("t").Clear()
        da.GetDataset(ds, "select top 1 ID, Name from tst_item order by ID", "t")
        Assert.Equal("a", ds.Tables("t").Rows(0)("Name"))
        Assert.ThrowsAny(Of Exception)(Sub() da.GetDataset(ds, "select nosuch from tst_item", "t"))
    End Sub

    <Fact>
    Public Sub SqlParameterValue_BindsByPosition_WithTypeCodes()
        Dim c As New connExecute
        c.sqlStr = "insert into tst_item (Name, Qty, Made) values (?, ?, ?)"
        c.cmdConnection()
        c.sqlParameter_Value("@p1", "NV", "it's ?")
        c.sqlParameter_Value("@p2", "NM", "12.5")
        c.sqlParameter_Value("@p3", "D", New Date(2026, 3, 4))
        c.ExecuteNonQuery()
        c.sqlStr = "select Qty from tst_item where Name = ? and Made = ?"
        c.cmdTxt()
        c.sqlParameter_Value("@p1", "NV", "it's ?")
        c.sqlParameter_Value("@p2", "D", New Date(2026, 3, 4))
        Assert.Equal(12.5D, CDec(c.ExecuteScalar()))
        c.sqlStr = "select Qty from tst_item where Name = ?"
        c.cmdTxt()
        c.sqlParameter_Value("@p1", "NV", "none")
        Assert.Equal("", c.ExecuteScalar())
    End Sub

    <Fact>
    Public Sub Update_WritesAddedChangedAndDeletedRows_OfTheNamedTable()
        Exec("insert into tst_item (Name) values ('keep')")
        Exec("insert into tst_item (Name) values ('gone')")
        Dim da As New Mydata(adoConn, "")
        Dim ds As New DataSet
        da.GetDataset(ds, "select * from tst_item order by ID", "items")
        da.GetDataset(ds, "select count(*) as n from tst_item", "other")
        Dim t As DataTable = ds.Tables("items")
        t.Rows(0)("Name") = "kept"
        t.Rows(1).Delete()
        Dim r As DataRow = t.NewRow()
        r("Name") = "new"
        t.Rows.Add(r)
        da.Update(ds, "items")
        Assert.Equal("kept", Scalar("select Name from tst_item where Name = 'kept'"))
        Assert.Equal("", Scalar("select Name from tst_item where Name = 'gone'"))
        Assert.Equal("new", Scalar("select Name from tst_item where Name = 'new'"))
    End Sub

    <Fact>
    Public Sub Transactions_CommitAndRollback_AndAFailedStatementKeepsTheTransaction()
        Dim c As New connExecute
        c.BeginTransaction()
        c.sqlStr = "insert into tst_item (Name) values (?)"
        c.cmdConnection()
        c.Transaction()
        c.sqlParameter_Value("@p1", "NV", "one")
        c.ExecuteNonQuery()
        c.sqlStr = "insert into tst_item (NoColumn) values (1)"
        c.cmdConnection()
        c.Transaction()
        Assert.ThrowsAny(Of Exception)(Sub() c.ExecuteNonQuery())
        c.sqlStr = "insert into tst_item (Name) values ('two')"
        c.cmdConnection()
        c.Transaction()
        c.ExecuteNonQuery()
        c.CommitTransaction()
        Assert.Equal(2, Count())

        c.BeginTransaction()
        c.sqlStr = "delete from tst_item"
        c.cmdConnection()
        c.Transaction()
        c.ExecuteNonQuery()
        c.RollbackTransaction()
        c.RollbackTransaction()
        Assert.Equal(2, Count())

        Dim da As New Mydata(adoConn, "")
        Dim ds As New DataSet
        da.GetDataset(ds, "select * from tst_item", "items")
        ds.Tables("items").Rows(0).Delete()
        Assert.False(da.BeginTransactionUpdate(ds, "items"))
        da.TransactionRollback()
        Assert.Equal(2, Count())
        ds.Tables("items").RejectChanges()
        ds.Tables("items").Rows(0)("Name") = "edited"
        Assert.False(da.BeginTransactionUpdate(ds, "items"))
        da.TransactionCommit()
        Call New Mydata(adoConn, "").TransactionCommit()
        Assert.Equal("1", Scalar("select count(*) from tst_item where Name = 'edited'"))
    End Sub
End Class
