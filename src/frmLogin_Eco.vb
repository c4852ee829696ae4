' Fills blank flag columns with 0 in two training tables, seeds a person-type table with two
' default rows when it is empty, and loads one company's settings into LoginTime. upftfy12 reads
' TN_Patern__Course and then TN_TrainPerson into dgggs through dggg, and sends one parameterised
' update per blank column per row through Module1.cExecute. It then checks TN_Typeperson through
' da and ds. Load_Com reads the company row into ds_conFig and turns its "h:mm" fields into
' minutes. The Mydata and DataSet fields are declared without New, so each must be assigned before
' either method runs.
Imports iAnywhere.Data.AsaClient
Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form


#Region "Khai bao bien"

    ''' <summary>
    ''' Working pair for the two flag-repair reads, which fill the "up12" and "up123" tables.
    ''' </summary>
    Dim dggg As Mydata
    Dim dgggs As DataSet

    ''' <summary>
    ''' Pair used only to check whether TN_Typeperson already has rows.
    ''' </summary>
    Dim ds As DataSet
    Dim da As Mydata

    ''' <summary>
    ''' Pair for the company settings read in Load_Com.
    ''' </summary>
    Dim ds_conFig As DataSet
    Dim da_conFig As Mydata

#End Region

#Region "Ham xu ly CSDL"

    ''' <summary>
    ''' Replaces a null or whitespace-only value with 0 in each listed flag column, row by row, then
    ''' seeds TN_Typeperson if it is empty.
    ''' </summary>
    Private Sub upftfy12()
        Dim doCheck As Boolean
        Dim mess As String
        sql = "select * from TN_Patern__Course"
        Try
            ' On the first call the "up12" table does not exist yet, so Clear throws and the empty
            ' Catch ignores it. Later calls clear the old rows so GetDataset does not append to
            ' them.
            dgggs.Tables("up12").Clear()
        Catch ex As Exception
        End Try
        dggg.GetDataset(dgggs, sql, "up12")
        Dim rw As DataRow
        Dim i As Integer
        For Each rw In dgggs.Tables("up12").Rows
            ' Appending "" turns DBNull into an empty string before Trim. For example, DBNull
            ' becomes "" and then "", and "  " also trims to "". Both cases count as blank and
            ' trigger the update.
            If Trim(rw!ftfy1 & "") = "" Then
                ' Each column fix is committed in its own transaction, so updates that finished
                ' for earlier columns or rows stay committed even if a later one throws.
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set ftfy1 = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                ' The single ? placeholder is bound to this parameter, and the row key is passed
                ' as a string.
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!ftfy2 & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set ftfy2 = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!f12 & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set f12 = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!stastusposi & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set stastusposi = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!showweb & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set showweb = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!mixsee & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set mixsee = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!Chkretrain & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set Chkretrain = 0 where patern_id = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!patern_id & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
        Next
        ' Same blank-to-0 repair for TN_TrainPerson, keyed by PersonTrainID and covering the
        ' Chkweb and Hweb columns.
        sql = "select * from TN_TrainPerson"
        Try
            dgggs.Tables("up123").Clear()
        Catch ex As Exception
        End Try
        dggg.GetDataset(dgggs, sql, "up123")
        For Each rw In dgggs.Tables("up123").Rows
            If Trim(rw!Chkweb & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_TrainPerson set Chkweb = 0 where PersonTrainID = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!PersonTrainID & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
            If Trim(rw!Hweb & "") = "" Then
                Call Module1.cExecute.BeginTransaction()
                sql = "Update  TN_TrainPerson set Hweb = 0 where PersonTrainID = ? "
                Module1.cExecute.sqlStr = sql
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.Transaction()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", rw!PersonTrainID & "")
                Call Module1.cExecute.ExecuteNonQuery()
                Call Module1.cExecute.CommitTransaction()
            End If
        Next
        sql = "select * from TN_Typeperson "
        Try
            ds.Tables("skd").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "skd")
        ' Seeding runs only when the table has no rows. Existing rows, even if there are fewer
        ' than two, are left as they are.
        If ds.Tables("skd").Rows.Count = 0 Then

            Dim m As Integer = 2
            ' A fresh connExecute is assigned here. Unlike the updates above, these inserts are
            ' not wrapped in BeginTransaction and CommitTransaction calls.
            cExecute = New connExecute
            ' When i is 1, the first type name is stored with typesta True. When i is 2, the
            ' second is stored with typesta False.
            For i = 1 To m
                Select Case i
                    Case 1
                        doCheck = True
                        mess = "ตัวแทนพนักงาน"

                    Case 2
                        mess = "ผู้ประเมินพนักงาน"
                        doCheck = False

                End Select
                cmdsqlStr = " insert into TN_Typeperson ( typename,typesta)   values (?,?)"
                Module1.cExecute.sqlStr = cmdsqlStr
                Call Module1.cExecute.cmdConnection()
                Call Module1.cExecute.sqlParameter_Value("@p1", "NV", "" & mess & "")

                Call Module1.cExecute.sqlParameter_Value("@p2", "B", doCheck)

                Call Module1.cExecute.ExecuteNonQuery()
            Next
        Else


        End If

    End Sub

#End Region

    ''' <summary>
    ''' Reads the settings row for LoginTime.ID_Company and copies the three special names and the
    ''' two time fields into LoginTime. If no row matches, LoginTime is left unchanged.
    ''' </summary>
    Sub Load_Com()
        Dim rw As DataRow
        Try
            ds_conFig.Tables("TAM_SETUPCompany").Clear()
            Reset()
        Catch ex As Exception

        End Try
        sqlStr = "SELECT  TAM_SETUPCompany.*  FROM TAM_SETUPCompany Where ID_Company=" & LoginTime.ID_Company & "  "
        da_conFig.GetDataset(ds_conFig, sqlStr, "TAM_SETUPCompany")
        If ds_conFig.Tables("TAM_SETUPCompany").Rows.Count > 0 Then
            ' Only the first matching row is used.
            rw = ds_conFig.Tables("TAM_SETUPCompany").Rows(0)
            LoginTime.Name_Special1 = rw!Name_Special1 & ""
            LoginTime.Name_Special2 = rw!Name_Special2 & ""
            LoginTime.Name_Special3 = rw!Name_Special3 & ""
            Dim mat() As String
            ' The extra ":" makes sure the split always gives mat(1). For example, "8:30" becomes
            ' "8:30:", which splits to {"8","30",""} and gives 8*60+30 = 510. "8" becomes {"8",""}
            ' and gives 480. A blank value gives 0.
            mat = Split(rw!HP_D & ":", ":")
            LoginTime.HP_D = CInt(Val(mat(0)) * 60 + Val(mat(1)))
            mat = Split(rw!HP_M & ":", ":")
            LoginTime.HP_M = CInt(Val(mat(0)) * 60 + Val(mat(1)))
            ' Val stops at the first non-numeric character, so "8:30" yields 8. D_PM therefore
            ' holds only the hour part of HP_D.
            LoginTime.D_PM = CInt(Val(rw!HP_D & ""))
        End If


    End Sub
End Class
