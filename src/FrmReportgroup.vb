' Fills a group combo, then a course combo listing only the selected group's courses, both from
' tables in one shared DataSet.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class FrmReportgroup
    Inherits System.Windows.Forms.Form
    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim sqlr As String
    Dim ds As New DataSet
    Dim GetMasterData As GetMasterData

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub getgroup()
        GetMasterData.GetGroupCourse(ds, da)

        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
    End Sub
    Private Sub getcourse()
        ' Val makes the selection numeric, so a blank selection gives 0 and queries Group_ID '0'.
        sqlr = "select *  from TN_Course Where Group_ID = '" & Val(MultiColumnCombo2.Value) & "' "

        Try

        Catch ex As Exception

        End Try
        Try
            ' Clearing stops rows from an earlier group piling up on refill; on the first call the
            ' table doesn't exist yet and the empty Catch swallows that.
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception

        End Try

        dac.GetDataset(ds, sqlr, "TN_Course")

        MccCourse.DataSource = ds.Tables("TN_Course")

    End Sub


    Private Sub FrmReportgroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
