Imports System.Data.OleDb
Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Public WithEvents cry1 As AxCrystal.AxCrystalReport

#Region "เชคชื่อ"
    Private Sub GridEX7_Click(sender As System.Object, e As System.EventArgs) Handles GridEX7.Click


        Try
            TextBox11.Text = GridEX7.GetValue(1)
        Catch ex As Exception
        End Try

        Try
            getrefeed()

            TextBox11.Text = GridEX7.GetValue(1)
            Dim sqlrq As String
            sqlrq = "select * from TN_RQweb where Rnum = " & GridEX7.GetValue(0) & "  and  RQ2  is not null"
            dt = da.GetDataTable(sqlrq, "table1")

            GroupBox8.Visible = False

            Try
                If (dt.Rows.Count >= 1) Then
                    GroupBox8.Visible = True
                    Try

                        If dt.Rows(0).Item("Rq1") = True Then
                            trh1.Checked = True
                            fh1.Checked = False

                        Else
                            trh1.Checked = False
                            fh1.Checked = True

                        End If

                        TH1.Text = dt.Rows(0).Item("Ap0")
                    Catch ex As Exception
                        trh1.Checked = False
                        fh1.Checked = True
                        TH1.Text = ("ไม่ได้ลงความเห็น")
                    End Try
                    Label44.Text = ""
                    If IsDBNull(dt.Rows(0).Item("personf01")) OrElse (dt.Rows(0).Item("personf01") = 0) Then
                    Else
                        Dim sql1 As String
                        sql1 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf01") & "  "
                        dt1 = da.GetDataTable(sql1, "table1")

                        Label44.Text = ""
                        If dt1.Rows.Count > 0 Then Label44.Text = "" & Label44.Text & "  " & dt.Rows(0).Item("dApq1") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If
                    Try
                        If dt.Rows(0).Item("Rq0") = True Then
                            trp1.Checked = True
                            fp1.Checked = False
                        Else
                            trp1.Checked = False
                            fp1.Checked = True
                        End If
                        Tp1.Text = dt.Rows(0).Item("Ap111")
                    Catch ex As Exception
                        trp1.Checked = False
                        fp1.Checked = True
                        Tp1.Text = ("ไม่ได้ลงความเห็น")
                    End Try
                    Label45.Text = ""
                    If IsDBNull(dt.Rows(0).Item("personf1")) OrElse (dt.Rows(0).Item("personf1") = 0) Then

                    Else
                        Dim sql1r As String
                        sql1r = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf1") & "  "
                        dt1 = da.GetDataTable(sql1r, "table1")
                        Label45.Text = ""
                        If dt1.Rows.Count > 0 Then Label45.Text = "" & Label45.Text & "  " & dt.Rows(0).Item("dApq0") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If


                    Try
                        If dt.Rows(0).Item("RQ02") = True Then
                            trh2.Checked = True
                            fh2.Checked = False
                        Else
                            trh2.Checked = False
                            fh2.Checked = True
                        End If

                        Th2.Text = dt.Rows(0).Item("Ap02")
                    Catch ex As Exception
                        trh2.Checked = False
                        fh2.Checked = True
                        Th2.Text = ("ไม่ได้ลงความเห็น")
                    End Try


                    Label46.Text = ""
                    If IsDBNull(dt.Rows(0).Item("personf02")) OrElse (dt.Rows(0).Item("personf02") = 0) Then
                    Else
                        Dim sql12 As String
                        sql12 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf02") & "  "
                        dt1 = da.GetDataTable(sql12, "table1")
                        Label46.Text = ""
                        If dt1.Rows.Count > 0 Then Label46.Text = "" & Label46.Text & "  " & dt.Rows(0).Item("dApq02") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If


                    If dt.Rows(0).Item("RQ2") = True Then
                        trp2.Checked = True
                        fp2.Checked = False
                    Else
                        trp2.Checked = False
                        fp2.Checked = True
                    End If

                    Tp2.Text = dt.Rows(0).Item("Ap2") & ""

                    Label47.Text = ""
                    If IsDBNull(dt.Rows(0).Item("Lperson")) OrElse (dt.Rows(0).Item("Lperson") = 0) Then
                    Else


                        Dim sql13 As String
                        sql13 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("Lperson") & "  "
                        dt1 = da.GetDataTable(sql13, "table1")
                        Label47.Text = ""
                        If dt1.Rows.Count > 0 Then Label47.Text = "" & Label47.Text & "  " & dt.Rows(0).Item("dApq2") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If


                    TextBox20.Text = dt.Rows(0).Item("b1") & ""
                    TextBox15.Text = dt.Rows(0).Item("b2") & ""
                    TextBox18.Text = dt.Rows(0).Item("b3") & ""
                    TextBox19.Text = dt.Rows(0).Item("b4") & ""


                    TextBox21.Text = dt.Rows(0).Item("dayt1") & ""
                    TextBox16.Text = dt.Rows(0).Item("hour1") & ""

                    sql = "select * from TN_TrainImporttant where importtantid = " & dt.Rows(0).Item("importtantid") & " "
                    Try
                        ds.Tables("TN_TrainImporttant").Clear()
                    Catch ex As Exception

                    End Try
                    daim.GetDataset(ds, sql, "TN_TrainImporttant")
                    MultiColumnCombo9.DataSource = ds.Tables("TN_TrainImporttant")
                    MultiColumnCombo9.Value = dt.Rows(0).Item("importtantid")
                Else
                    getchkname()
                    Try
                        TextBox11.Text = GridEX7.GetValue(1)
                        sqlrq = "select * from TN_RQweb where Rnum = " & GridEX7.GetValue(0) & "  and  RQ2  is not null"
                        dt = da.GetDataTable(sqlrq, "table1")

                        GroupBox8.Visible = False

                        Try
                            If (dt.Rows.Count >= 1) Then
                                GroupBox8.Visible = True
                                Try

                                    If dt.Rows(0).Item("Rq1") = True Then
                                        trh1.Checked = True
                                        fh1.Checked = False

                                    Else
                                        trh1.Checked = False
                                        fh1.Checked = True

                                    End If

                                    TH1.Text = dt.Rows(0).Item("Ap0")
                                Catch ex As Exception
                                    trh1.Checked = False
                                    fh1.Checked = True
                                    TH1.Text = ("ไม่ได้ลงความเห็น")
                                End Try
                                If (dt.Rows(0).Item("personf01") = 0) Then
                                Else
                                    Dim sql1 As String
                                    sql1 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf01") & "  "
                                    dt1 = da.GetDataTable(sql1, "table1")

                                    Label44.Text = ""
                                    Label44.Text = "" & Label44.Text & "  " & dt.Rows(0).Item("dApq1") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                                End If
                                Try
                                    If dt.Rows(0).Item("Rq0") = True Then
                                        trp1.Checked = True
                                        fp1.Checked = False
                                    Else
                                        trp1.Checked = False
                                        fp1.Checked = True
                                    End If
                                    Tp1.Text = dt.Rows(0).Item("Ap111")
                                Catch ex As Exception
                                    trp1.Checked = False
                                    fp1.Checked = True
                                    Tp1.Text = ("ไม่ได้ลงความเห็น")
                                End Try
                                If (dt.Rows(0).Item("personf1") = 0) Then

                                Else
                                    Dim sql1r As String
                                    sql1r = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf1") & "  "
                                    dt1 = da.GetDataTable(sql1r, "table1")
                                    Label45.Text = ""
                                    Label45.Text = "" & Label45.Text & "  " & dt.Rows(0).Item("dApq0") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                                End If


                                Try
                                    If dt.Rows(0).Item("RQ02") = True Then
                                        trh2.Checked = True
                                        fh2.Checked = False
                                    Else
                                        trh2.Checked = False
                                        fh2.Checked = True
                                    End If

                                    Th2.Text = dt.Rows(0).Item("Ap02")
                                Catch ex As Exception
                                    trh2.Checked = False
                                    fh2.Checked = True
                                    Th2.Text = ("ไม่ได้ลงความเห็น")
                                End Try


                                If (dt.Rows(0).Item("personf02") = 0) Then
                                Else
                                    Dim sql12 As String
                                    sql12 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf02") & "  "
                                    dt1 = da.GetDataTable(sql12, "table1")
                                    Label46.Text = ""
                                    Label46.Text = "" & Label46.Text & "  " & dt.Rows(0).Item("dApq02") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                                End If


                                If dt.Rows(0).Item("RQ2") = True Then
                                    trp2.Checked = True
                                    fp2.Checked = False
                                Else
                                    trp2.Checked = False
                                    fp2.Checked = True
                                End If

                                Tp2.Text = dt.Rows(0).Item("Ap2")

                                If (dt.Rows(0).Item("Lperson") = 0) Then
                                Else


                                    Dim sql13 As String
                                    sql13 = "select * from Pnt_person where personid = " & dt.Rows(0).Item("Lperson") & "  "
                                    dt1 = da.GetDataTable(sql13, "table1")
                                    Label47.Text = ""
                                    Label47.Text = "" & Label47.Text & "  " & dt.Rows(0).Item("dApq2") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                                End If


                                TextBox20.Text = dt.Rows(0).Item("b1") & ""
                                TextBox15.Text = dt.Rows(0).Item("b2") & ""
                                TextBox18.Text = dt.Rows(0).Item("b3") & ""
                                TextBox19.Text = dt.Rows(0).Item("b4") & ""


                                TextBox21.Text = dt.Rows(0).Item("dayt1") & ""
                                TextBox16.Text = dt.Rows(0).Item("hour1") & ""

                                sql = "select * from TN_TrainImporttant where importtantid = " & dt.Rows(0).Item("importtantid") & " "
                                Try
                                    ds.Tables("TN_TrainImporttant").Clear()
                                Catch ex As Exception

                                End Try
                                daim.GetDataset(ds, sql, "TN_TrainImporttant")
                                MultiColumnCombo9.DataSource = ds.Tables("TN_TrainImporttant")
                                MultiColumnCombo9.Value = dt.Rows(0).Item("importtantid")
                            End If
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        sublinkoldRweQ()
        GroupBox8.Visible = False
        GroupBox14.Visible = False
        GroupBox8.Visible = False
    End Sub

    Private Sub Button12_Click_1(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        GroupBox14.Visible = False
    End Sub


    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        GroupBox14.Visible = True
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click

        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptweldazo.rpt"
        cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
        sql = ""
        sql = " FROM  { oj (((((((((((((((((PNT_Person PNT_Person INNER JOIN PNM_Initial PNM_Initial ON        PNT_Person.InitialID = PNM_Initial.InitialID)    INNER JOIN PNM_Position PNM_Position ON        PNT_Person.PositionID = PNM_Position.PositionID)     LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID)     LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID)     RIGHT OUTER JOIN TN_RQweb TN_RQweb ON        PNT_Person.PersonID = TN_RQweb.Rperson)     LEFT OUTER JOIN TN_Organize TN_Organize ON        TN_RQweb.Organize_ID = TN_Organize.Organize_ID)    LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON        TN_RQweb.Type_CourseID = TN_Type_Course.Type_CourseID)     LEFT OUTER JOIN TN_TrainImporttant TN_TrainImporttant ON        TN_RQweb.importtantID = TN_TrainImporttant.importtantID)     LEFT OUTER JOIN PNT_Person PNT_Person_4 ON        TN_RQweb.Lperson = PNT_Person_4.PersonID)     LEFT OUTER JOIN PNT_Person PNT_Person_2 ON       TN_RQweb.Personf1 = PNT_Person_2.PersonID)     LEFT OUTER JOIN PNT_Person PNT_Person_1 ON        TN_RQweb.Personf01 = PNT_Person_1.PersonID)     LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON        TN_RQweb.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)     LEFT OUTER JOIN PNT_Person PNT_Person_3 ON        TN_RQweb.Personf02 = PNT_Person_3.PersonID)     LEFT OUTER JOIN TN_RefeedBack TN_RefeedBack ON        TN_RQweb.Rnum = TN_RefeedBack.rnum)     LEFT OUTER JOIN PNM_Position PNM_Position_3 ON        PNT_Person_3.PositionID = PNM_Position_3.PositionID)     LEFT OUTER JOIN PNM_Position PNM_Position_1 ON        PNT_Person_1.PositionID = PNM_Position_1.PositionID)     LEFT OUTER JOIN PNM_Position PNM_Position_4 ON        PNT_Person_4.PositionID = PNM_Position_4.PositionID)     LEFT OUTER JOIN PNM_Position PNM_Position_2 ON        PNT_Person_2.PositionID = PNM_Position_2.PositionID}            WHERE    TN_RQweb.hour1 <> '' and TN_RQweb.Rnum = " & GridEX7.GetValue(0) & " and  TN_RQweb.Rperson = " & GridEX7.GetValue(5) & " "

        cry1.SQLQuery = sql
        cry1.Action = 1


    End Sub

#End Region

    Private Sub CalendarCombo1_CloseUp(sender As System.Object, e As System.EventArgs) Handles CalendarCombo1.CloseUp

        getfrist()
        getchk()
        getauto()

    End Sub

    Private Sub GridEX1_FormattingRow(sender As System.Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow


    End Sub

    Private Sub TabPage1_Click(sender As System.Object, e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
