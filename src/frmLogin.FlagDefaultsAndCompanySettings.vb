' Fills blank flag columns in course-pattern and training-person records with 0, seeds the
' person-type table when it is empty, and loads the current company's settings into LoginTime.
' upftfy12 reads each table whole into a shared DataSet. It then sends one parameterised update
' for each blank column of each row, and each update commits on its own. If an error occurs
' partway, the updates made before it stay in the database. Load_Com reads the company row chosen
' by LoginTime.ID_Company and converts its hh:mm time fields into minutes.
Imports iAnywhere.Data.AsaClient
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loader and DataSet pair used by upftfy12 for the course and training-person tables; ds and
    ''' da below serve the person-type table.
    ''' </summary>
    Dim dggg As Mydata
    Dim dgggs As DataSet
    Dim ds As DataSet
    Dim da As Mydata

    Private Sub upftfy12()
        Dim i As DataRow
        sql = "select * from TN_Patern__Course"
        Try
            ' On the first call the named table does not exist yet, so Clear throws and the empty
            ' Catch lets the fill go ahead; on later calls Clear empties the old rows before the
            ' refill.
            dgggs.Tables("up12").Clear()
        Catch ex As Exception
        End Try
        dggg.GetDataset(dgggs, sql, "up12")
        For Each i In dgggs.Tables("up12").Rows
            ' Appending "" turns DBNull into an empty string, so null and whitespace-only values
            ' both count as blank and are set to 0; the same test repeats for each of the seven
            ' flag columns.
            If Trim(i("ftfy1") & "") = "" Then
                ' Every update is wrapped in its own begin and commit, so a row's earlier column
                ' updates stay committed even if a later one fails.
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set ftfy1 = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                ' The single ? placeholder is bound by position to this row's patern_id, so only
                ' that row is changed.
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("ftfy2") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set ftfy2 = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("f12") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set f12 = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("stastusposi") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set stastusposi = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("showweb") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set showweb = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("mixsee") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set mixsee = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("Chkretrain") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_Patern__Course set Chkretrain = 0 where patern_id = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("patern_id") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
        Next
        '  TN_TrainPerson
        sql = "select * from TN_TrainPerson"
        Try
            dgggs.Tables("up123").Clear()
        Catch ex As Exception
        End Try
        dggg.GetDataset(dgggs, sql, "up123")
        ' Same blank-to-0 pass for the two flag columns of TN_TrainPerson, keyed by PersonTrainID.
        For Each i In dgggs.Tables("up123").Rows
            If Trim(i("Chkweb") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_TrainPerson set Chkweb = 0 where PersonTrainID = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("PersonTrainID") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
            If Trim(i("Hweb") & "") = "" Then
                cExecute.BeginTransaction()
                sql = "Update  TN_TrainPerson set Hweb = 0 where PersonTrainID = ?"
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.sqlParameter_Value("@p1", "NV", i("PersonTrainID") & "")
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            End If
        Next
        sql = "select * from TN_Typeperson "
        Try
            ds.Tables("skd").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "skd")
        ' Seeding happens only when the table has no rows at all, so existing person types are
        ' never duplicated or overwritten.
        If ds.Tables("skd").Rows.Count = 0 Then
            Dim ddD As Boolean
            Dim ac As String
            Dim li As Integer = 2
            ' A fresh executor is created for the inserts, which run without the BeginTransaction
            ' and CommitTransaction calls used in the update loops.
            cExecute = New connExecute
            For aa As Integer = 1 To li
                Select Case aa
                    Case 1
                        ' Converting 1 to Boolean gives True, so the first type is inserted with
                        ' typesta True and the second with False.
                        ddD = 1
                        ac = "ตัวแทนพนักงาน"
                    Case 2
                        ac = "ผู้ประเมินพนักงาน"
                        ddD = False
                End Select
                cmdsqlStr = " insert into TN_Typeperson ( typename,typesta)   values (?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NV", ac & "")
                cExecute.sqlParameter_Value("@p2", "B", ddD)
                cExecute.ExecuteNonQuery()
            Next
        Else
        End If
    End Sub

    Sub Load_Com()
        Try
            ds_conFig.Tables("TAM_SETUPCompany").Clear()
            ' Reset runs only when the Clear above succeeds; if the table does not exist yet, both
            ' are skipped.
            Reset()
        Catch ex As Exception
        End Try

        sqlStr = "SELECT  TAM_SETUPCompany.*  FROM TAM_SETUPCompany Where ID_Company=" & LoginTime.ID_Company & "  "
        da_conFig.GetDataset(ds_conFig, sqlStr, "TAM_SETUPCompany")
        Dim dd As DataRow
        ' Only the first returned row is used; with no row, the LoginTime fields keep whatever
        ' values they already held.
        If ds_conFig.Tables("TAM_SETUPCompany").Rows.Count > 0 Then
            dd = ds_conFig.Tables("TAM_SETUPCompany").Rows(0)
            ' Appending "" turns null names into empty strings before they are stored.
            LoginTime.Name_Special1 = dd("Name_Special1") & ""
            LoginTime.Name_Special2 = dd("Name_Special2") & ""
            LoginTime.Name_Special3 = dd("Name_Special3") & ""
            Dim dtt() As String
            ' HP_D and HP_M must each contain a colon, because the second part is read without a
            ' check. Val turns non-numeric parts into 0, so for example "08:30" gives 8*60+30 =
            ' 510 minutes.
            dtt = Split(dd("HP_D"), ":")
            LoginTime.HP_D = CInt(Val(dtt(0)) * 60 + Val(dtt(1)))
            dtt = Split(dd("HP_M"), ":")
            LoginTime.HP_M = CInt(Val(dtt(0)) * 60 + Val(dtt(1)))
            ' Val stops at the first non-numeric character, so "08:30" yields 8; D_PM therefore
            ' keeps only the hour part of HP_D.
            LoginTime.D_PM = Val(dd("HP_D") & "")
        End If
    End Sub
End Class
