''' <summary>
''' Builds budget and training-course reports from the database and opens each report in a preview
''' window. Picking a label in MultiColumnCombo2 sets ih, and ih chooses which of three budget
''' tables (TN_Budget, TN_Budget1, TN_Budget2) the year list and the budget query use. CheckBox1,
''' CheckBox2 and CheckBox3 act as mutually exclusive filter modes: all years, one month, or one
''' course. Button1 turns the chosen mode into remaining-budget SQL, and Button3 builds a per-course
''' attendance query from month, date-range and time-range inputs. The query text always passes
''' through the shared sql variable into frmShowExcelandSave. Button5 separately rewrites the stored
''' start and end times of every course row.
''' </summary>
Public Class FrmGbud
    ''' <summary>
    ''' Working fragments for Button3 only. sqlwhere2 holds an optional time filter, wh holds its
    ''' leading "and", sqlcom holds the company (and optional ftfy) filter, and sqlwhere holds the
    ''' GROUP BY. Button3 resets sqlwhere2 and wh on each click so a filter from an earlier click is
    ''' not carried into the next query.
    ''' </summary>
    Dim sqlwhere, sqlwhere2, wh, sqlcom As String
    ''' <summary>
    ''' Holds the TAM_Month table that FrmGbud_Load fills and binds to mccMonth. Button1 and Button3
    ''' read mccMonth.Value from this table as the month number.
    ''' </summary>
    Dim ds_table As New DataSet
    Dim LoadTableMaster As New ConnLoadTableMaster
    Dim da_Table As New Mydata(adoConn, "")
    ''' <summary>
    ''' Query helper used by getpatern and Button5.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    ''' <summary>
    ''' Query helper used by getlabel and ddd to fill the label and year lookup tables.
    ''' </summary>
    Dim da1 As New Mydata(adoConn, "")
    ''' <summary>
    ''' Selected label id, taken from MultiColumnCombo2. ddd and Button1 switch on it: 1 means
    ''' TN_Budget with Cmb1, 2 means TN_Budget1 with Cmb2, and 3 means TN_Budget2 with Cmb3. Any
    ''' other value matches no case.
    ''' </summary>
    Dim ih As Int32
    Dim dsGraph As New DataSet
    ''' <summary>
    ''' One shared DataSet that holds every lookup table filled on this form, each under its own
    ''' name: tblLabelT, Tn_budgetoy, patern and dtd. Each loader clears its own table before
    ''' refilling it.
    ''' </summary>
    Dim ds As New DataSet

    ''' <summary>
    ''' Fills the label picker with rows 1, 2 and 3 from ADM_tblLabel, which are the same three ids
    ''' that ddd and Button1 handle. Only the non-GMonth load path calls it.
    ''' </summary>
    Private Sub getlabel()

        sql = "select distinct tblLabelT ,id from ADM_tblLabel where id in (1,2,3) "
        ' On the first call the table does not exist yet, so ds.Tables returns Nothing and Clear
        ' throws. The empty Catch lets that first fill go ahead. On later calls Clear drops the
        ' earlier rows before the same table name is filled again.
        Try
            ds.Tables("tblLabelT").Clear()
        Catch ex As Exception
        End Try
        da1.GetDataset(ds, sql, "tblLabelT")

        ' Binding the table here leads to MultiColumnCombo2_ValueChanged when the selection
        ' changes. That handler sets ih and loads the matching budget years.
        MultiColumnCombo2.DataSource = ds.Tables("tblLabelT")
    End Sub

    ''' <summary>
    ''' Loads the distinct budget years (oy) of the budget table chosen by ih into
    ''' MultiColumnCombo1. Button1 later uses that combo's text as the TN_Budget*.oy filter in its
    ''' year and month modes.
    ''' </summary>
    Private Sub ddd()

        ' Maps ih to a table name. For example, ih = 2 gives "select distinct oy from TN_Budget1
        ' where oy is not null". If ih is not 1, 2 or 3, cmbcombostr is left unchanged and the
        ' previous table is queried again.
        Select Case ih
            Case 1
                cmbcombostr = "TN_Budget"
                Exit Select
            Case 2
                cmbcombostr = "TN_Budget1"
                Exit Select
            Case 3
                cmbcombostr = "TN_Budget2"
                Exit Select
        End Select

        sql = "select distinct oy from " & cmbcombostr & "  where oy is not null "
        ' The same clear-then-fill pattern as getlabel. The swallowed exception covers the first
        ' call, when the Tn_budgetoy table does not exist yet.
        Try
            ds.Tables("Tn_budgetoy").Clear()
        Catch ex As Exception
        End Try
        da1.GetDataset(ds, sql, "Tn_budgetoy")
        MultiColumnCombo1.DataSource = ds.Tables("Tn_budgetoy")


        Exit Sub

    End Sub
    ''' <summary>
    ''' The two branches set up two different layouts. When rptTR is "GMonth", the gradient panel
    ''' and the two calendar combos are shown and the label picker is hidden. The method exits
    ''' early, so getlabel, the title and the language switch are all skipped. Otherwise the label
    ''' picker is loaded and month selection stays off until CheckBox2 turns it on.
    ''' </summary>
    Private Sub FrmGbud_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If rptTR = "GMonth" Then
            XpGradientPanel2.Visible = True

            MultiColumnCombo2.Visible = False
            Label2.Visible = False
            ' Both branches bind mccMonth to the TAM_Month table that LoadTableMaster puts into
            ' ds_table.
            LoadTableMaster.TAM_Month(ds_table)
            mccMonth.SetDataBinding(ds_table, "TAM_Month")

            ' Defaults the year pickers to today. The queries read only ccmYear.Value.Year, so the
            ' day and time do not matter.
            ccmYear.Value = Now
            Label8.Visible = True
            CalendarCombo1.Value = Now
            CalendarCombo2.Value = Now
            Exit Sub
        End If

        LoadTableMaster.TAM_Month(ds_table)
        mccMonth.SetDataBinding(ds_table, "TAM_Month")
        ' Month filtering is off until CheckBox2 is checked, which matches the year-only default
        ' query in Button1.
        mccMonth.Enabled = False
        ccmYear.Value = Now

        getlabel()
        ' The Thai title is the default. When LangRe is "E", the title becomes "Budget" and
        ' App.SetCtrl is applied to GroupBox1. Button1 and Button3 pass Me.Text to the preview as
        ' the report name, so the language also sets the report title.
        Me.Text = "งบประมาณ"
        If LangRe = "E" Then
            Me.Text = "Budget"
            App.SetCtrl(Me, GroupBox1)
        End If

    End Sub

    ''' <summary>
    ''' Month mode. Checking it enables the month picker and clears CheckBox1 and CheckBox3. Those
    ''' assignments raise their CheckedChanged handlers, which re-enable ccmYear and disable the
    ''' course inputs. Unchecking disables the month picker again.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            mccMonth.Enabled = True
            CheckBox1.Checked = False
            CheckBox3.Checked = False
        Else
            mccMonth.Enabled = False

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All-years mode. The year and month texts are cleared and the year picker is disabled,
    ''' because the company-only query in Button1 does not use either. Unchecking the other two
    ''' boxes raises their handlers, so mccMonth and the course inputs end up disabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked Then
            mccMonth.Text = ""
            ccmYear.Text = ""
            ccmYear.Enabled = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        Else
            ccmYear.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps ih in step with the label picker and reloads the year list for the newly chosen budget
    ''' table.
    ''' </summary>
    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.ValueChanged
        ih = MultiColumnCombo2.Value
        Call ddd()
    End Sub

    ''' <summary>
    ''' Validates the inputs for the active mode, builds the remaining-budget SQL for the table
    ''' chosen by ih, and shows it in the preview. Any failed check shows a prompt and returns
    ''' before sql is assigned.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Course mode (CheckBox3) and all-years mode (CheckBox1) need only the label picker. Every
        ' other mode also filters on the budget year, so MultiColumnCombo1 must have a value too.
        If CheckBox3.Checked = True Then
            If MultiColumnCombo2.Text = "" Then
                MsgBox("กรุณาเลือกข้อมูล!!!")
                MultiColumnCombo2.Focus()
                Exit Sub
            End If
        Else
            If CheckBox1.Checked = True Then
                If MultiColumnCombo2.Text = "" Then
                    MsgBox("กรุณาเลือกข้อมูล!!!")
                    MultiColumnCombo2.Focus()
                    Exit Sub
                End If
            Else

                If MultiColumnCombo2.Text = "" Or MultiColumnCombo1.Text = "" Then
                    MsgBox("กรุณาเลือกข้อมูล!!!")
                    Exit Sub
                End If


            End If
        End If


        ' Each case has the same query shape but a different join chain. Case 1 joins
        ' PNT_Person.Cmb1ID to TN_Budget and PNM_Cmb1, case 2 joins Cmb2ID to TN_Budget1 and
        ' PNM_Cmb2, and case 3 joins Cmb3ID to TN_Budget2 and PNM_Cmb3. When ih matches no case,
        ' nothing here assigns sql, and the preview receives whatever sql last held.
        Select Case ih
            Case 1
                ' Within a case, the modes are checked in order CheckBox3, CheckBox2, CheckBox1,
                ' then the default. The checkbox handlers keep at most one of these three checked.
                If CheckBox3.Checked = True Then
                    If MultiColumnCombo3.Text = "" Then
                        MsgBox("กรุณาเลือกข้อมูล!!!")
                        MultiColumnCombo3.Focus()
                        Exit Sub
                    Else


                        ' An empty TextBox3 reports every run of the named course. Otherwise the
                        ' query is limited to run number Patern_n = Val(TextBox3.Text). Val gives
                        ' 3 for "3" and 0 for text that does not start with a number.
                        If TextBox3.Text = "" Then

                            ' The query sums patern_budget for each budget group and subtracts
                            ' that sum from Budget_Value. For example, a Budget_Value of 100000
                            ' with course rows of 30000 and 20000 gives a spending sum of 50000
                            ' and a remainder of 50000. The group key is Budget_Value, the Cmb1
                            ' code and names, and oy. The course name has its quotes doubled
                            ' before it goes into the literal.
                            sql = "SELECT   TN_Budget.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget)as  ค่าใช้จ่ายการอบรม, TN_Budget.Budget_Value as งบประมาณ, PNM_Cmb1.Cmb1Code as  รหัสกลุ่มข้อมูล, PNM_Cmb1.Cmb1NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb1.Cmb1NameE as ชื่อกลุ่มข้อมูลอังกฤษ , TN_Budget.oy as ปีที่ตั้งงบ  " & _
                                "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                                "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                                "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                                "                     TN_Budget AS TN_Budget ON PNT_Person.Cmb1ID = TN_Budget.Cmb1ID LEFT OUTER JOIN " & _
                                "                     PNM_Cmb1 AS PNM_Cmb1 ON TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID" & _
                                " where  TN_Patern__Course.Patern_name =  '" & MultiColumnCombo3.Text.Replace("'", "''") & "'   and TN_Patern__Course.companyid = " & CompanyID & "   " & _
                                "  group  BY TN_Budget.Budget_Value, PNM_Cmb1.Cmb1Code, PNM_Cmb1.Cmb1NameT, PNM_Cmb1.Cmb1NameE, TN_Budget.oy     "


                        Else


                            ' The same query as above with the extra Patern_n condition for a
                            ' single course run.
                            sql = "SELECT   TN_Budget.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget)as  ค่าใช้จ่ายการอบรม, TN_Budget.Budget_Value as งบประมาณ, PNM_Cmb1.Cmb1Code as  รหัสกลุ่มข้อมูล, PNM_Cmb1.Cmb1NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb1.Cmb1NameE as ชื่อกลุ่มข้อมูลอังกฤษ , TN_Budget.oy as ปีที่ตั้งงบ  " & _
                                  "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                                  "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                                  "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                                  "                     TN_Budget AS TN_Budget ON PNT_Person.Cmb1ID = TN_Budget.Cmb1ID LEFT OUTER JOIN " & _
                                  "                     PNM_Cmb1 AS PNM_Cmb1 ON TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID" & _
                                  " where  TN_Patern__Course.Patern_name  = '" & MultiColumnCombo3.Text.Replace("'", "''") & "' and  TN_Patern__Course.Patern_n = " & Val(TextBox3.Text) & "   and TN_Patern__Course.companyid = " & CompanyID & "   " & _
                                  "  group  BY TN_Budget.Budget_Value, PNM_Cmb1.Cmb1Code, PNM_Cmb1.Cmb1NameT, PNM_Cmb1.Cmb1NameE, TN_Budget.oy     "


                        End If


                    End If


                ElseIf CheckBox2.Checked = True Then
                    ' Month mode needs a month. The query then matches the year and month parts of
                    ' Patern_Date against ccmYear's year and mccMonth.Value, and also limits
                    ' TN_Budget.oy to the year picked in MultiColumnCombo1.
                    If mccMonth.Text = "" Then
                        MsgBox("กรุณาเลือกข้อมูล!!!")
                        mccMonth.Focus()
                        Exit Sub
                    Else
                        sql = "SELECT   TN_Budget.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget)as  ค่าใช้จ่ายการอบรม, TN_Budget.Budget_Value as งบประมาณ, PNM_Cmb1.Cmb1Code as  รหัสกลุ่มข้อมูล, PNM_Cmb1.Cmb1NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb1.Cmb1NameE as ชื่อกลุ่มข้อมูลอังกฤษ , TN_Budget.oy as ปีที่ตั้งงบ  " & _
                         "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                         "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                         "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                         "                     TN_Budget AS TN_Budget ON PNT_Person.Cmb1ID = TN_Budget.Cmb1ID LEFT OUTER JOIN " & _
                         "                     PNM_Cmb1 AS PNM_Cmb1 ON TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID" & _
                                 " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'  and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget.oy = " & Val(MultiColumnCombo1.Text) & "   " & _
                                  "  group  BY TN_Budget.Budget_Value, PNM_Cmb1.Cmb1Code, PNM_Cmb1.Cmb1NameT, PNM_Cmb1.Cmb1NameE, TN_Budget.oy     "
                    End If

                ElseIf CheckBox1.Checked = True Then
                    ' All-years mode. The only filter is the company, so every budget group with
                    ' matching course rows is listed across all oy values.
                    sql = "SELECT   TN_Budget.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget)as  ค่าใช้จ่ายการอบรม, TN_Budget.Budget_Value as งบประมาณ, PNM_Cmb1.Cmb1Code as  รหัสกลุ่มข้อมูล, PNM_Cmb1.Cmb1NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb1.Cmb1NameE as ชื่อกลุ่มข้อมูลอังกฤษ , TN_Budget.oy as ปีที่ตั้งงบ  " & _
                      "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                      "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                      "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     TN_Budget AS TN_Budget ON PNT_Person.Cmb1ID = TN_Budget.Cmb1ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 AS PNM_Cmb1 ON TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID" & _
                      " where  TN_Patern__Course.companyid = " & CompanyID & "      group  BY TN_Budget.Budget_Value, PNM_Cmb1.Cmb1Code, PNM_Cmb1.Cmb1NameT, PNM_Cmb1.Cmb1NameE, TN_Budget.oy     "

                Else
                    ' Default mode. Patern_Date must fall in ccmYear's year, and the budget row
                    ' must belong to the oy chosen in MultiColumnCombo1.
                    sql = "SELECT   TN_Budget.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget)as  ค่าใช้จ่ายการอบรม, TN_Budget.Budget_Value as งบประมาณ, PNM_Cmb1.Cmb1Code as  รหัสกลุ่มข้อมูล, PNM_Cmb1.Cmb1NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb1.Cmb1NameE as ชื่อกลุ่มข้อมูลอังกฤษ , TN_Budget.oy as ปีที่ตั้งงบ  " & _
                          "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                          "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                          "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                          "                     TN_Budget AS TN_Budget ON PNT_Person.Cmb1ID = TN_Budget.Cmb1ID LEFT OUTER JOIN " & _
                          "                     PNM_Cmb1 AS PNM_Cmb1 ON TN_Budget.Cmb1ID = PNM_Cmb1.Cmb1ID" & _
                            " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget.oy = " & Val(MultiColumnCombo1.Text) & "   " & _
                            "  group  BY TN_Budget.Budget_Value, PNM_Cmb1.Cmb1Code, PNM_Cmb1.Cmb1NameT, PNM_Cmb1.Cmb1NameE, TN_Budget.oy     "

                End If


            Case 2 'Budget1

                ' Course mode for TN_Budget1. It follows case 1, with Cmb2 in the key columns and
                ' group.
                If CheckBox3.Checked = True Then
                    If MultiColumnCombo3.Text = "" Then
                        MsgBox("กรุณาเลือกข้อมูล!!!")
                        MultiColumnCombo3.Focus()
                        Exit Sub
                    Else


                        If TextBox3.Text = "" Then

                            ' The remaining budget for TN_Budget1 groups, filtered by course name
                            ' and company.
                            sql = "SELECT   TN_Budget1.Budget_Value -  sum (TN_Patern__Course.patern_budget)  as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม, TN_Budget1.Budget_Value as งบประมาณ, PNM_Cmb2.Cmb2Code as  รหัสกลุ่มข้อมูล , PNM_Cmb2.Cmb2NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb2.Cmb2NameE   as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget1.oy as ปีที่ตั้งงบ   " & _
                            "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                             "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                             "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                             "                     TN_Budget1 AS TN_Budget1 ON PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID LEFT OUTER JOIN " & _
                             "                     PNM_Cmb2 AS PNM_Cmb2 ON TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID" & _
                             " where  TN_Patern__Course.Patern_name  = '" & MultiColumnCombo3.Text.Replace("'", "''") & "'    and TN_Patern__Course.companyid = " & CompanyID & "      " & _
                             "group BY TN_Budget1.Budget_Value, PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb2.Cmb2NameE, TN_Budget1.oy"

                        Else

                            ' The same query as above, limited to one course run through
                            ' Val(TextBox3.Text).
                            sql = "SELECT   TN_Budget1.Budget_Value -  sum (TN_Patern__Course.patern_budget)  as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม, TN_Budget1.Budget_Value as งบประมาณ, PNM_Cmb2.Cmb2Code as  รหัสกลุ่มข้อมูล , PNM_Cmb2.Cmb2NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb2.Cmb2NameE   as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget1.oy as ปีที่ตั้งงบ   " & _
                            "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                             "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                             "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                             "                     TN_Budget1 AS TN_Budget1 ON PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID LEFT OUTER JOIN " & _
                             "                     PNM_Cmb2 AS PNM_Cmb2 ON TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID" & _
                             " where  TN_Patern__Course.Patern_name =  '" & MultiColumnCombo3.Text.Replace("'", "''") & "' and  TN_Patern__Course.Patern_n = " & Val(TextBox3.Text) & "     and TN_Patern__Course.companyid = " & CompanyID & "    " & _
                             "group BY TN_Budget1.Budget_Value, PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb2.Cmb2NameE, TN_Budget1.oy"

                        End If
                    End If


                ElseIf CheckBox2.Checked = True Then
                    ' Month mode for TN_Budget1. It needs mccMonth and filters on year, month,
                    ' company and TN_Budget1.oy.
                    If mccMonth.Text = "" Then
                        MsgBox("กรุณาเลือกข้อมูล!!!")
                        mccMonth.Focus()
                        Exit Sub

                    Else
                        sql = _
                        "SELECT   TN_Budget1.Budget_Value -  sum (TN_Patern__Course.patern_budget)  as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม, TN_Budget1.Budget_Value as งบประมาณ, PNM_Cmb2.Cmb2Code as  รหัสกลุ่มข้อมูล , PNM_Cmb2.Cmb2NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb2.Cmb2NameE   as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget1.oy as ปีที่ตั้งงบ   " & _
                                "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                                 "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                                 "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                                 "                     TN_Budget1 AS TN_Budget1 ON PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID LEFT OUTER JOIN " & _
                                 "                     PNM_Cmb2 AS PNM_Cmb2 ON TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID" & _
                                 " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "' and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget1.oy = " & Val(MultiColumnCombo1.Text) & "     " & _
                                 "group BY TN_Budget1.Budget_Value, PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb2.Cmb2NameE, TN_Budget1.oy"
                    End If

                ElseIf CheckBox1.Checked = True Then

                    ' All-years mode for TN_Budget1, filtered only by company.
                    sql = _
                    "SELECT   TN_Budget1.Budget_Value -  sum (TN_Patern__Course.patern_budget)  as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม, TN_Budget1.Budget_Value as งบประมาณ, PNM_Cmb2.Cmb2Code as  รหัสกลุ่มข้อมูล , PNM_Cmb2.Cmb2NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb2.Cmb2NameE   as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget1.oy as ปีที่ตั้งงบ   " & _
                     "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                      "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                      "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     TN_Budget1 AS TN_Budget1 ON PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 AS PNM_Cmb2 ON TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID" & _
                      " where  TN_Patern__Course.companyid = " & CompanyID & "     group BY TN_Budget1.Budget_Value, PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb2.Cmb2NameE, TN_Budget1.oy"

                Else

                    ' Default year mode for TN_Budget1, filtered by Patern_Date year, company and
                    ' oy.
                    sql = _
           "SELECT   TN_Budget1.Budget_Value -  sum (TN_Patern__Course.patern_budget)  as งบคงเหลือ  ,  sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม, TN_Budget1.Budget_Value as งบประมาณ, PNM_Cmb2.Cmb2Code as  รหัสกลุ่มข้อมูล , PNM_Cmb2.Cmb2NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb2.Cmb2NameE   as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget1.oy as ปีที่ตั้งงบ   " & _
            "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
             "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
             "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
             "                     TN_Budget1 AS TN_Budget1 ON PNT_Person.Cmb2ID = TN_Budget1.Cmb2ID LEFT OUTER JOIN " & _
             "                     PNM_Cmb2 AS PNM_Cmb2 ON TN_Budget1.Cmb2ID = PNM_Cmb2.Cmb2ID" & _
             " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget1.oy = " & Val(MultiColumnCombo1.Text) & "     group BY TN_Budget1.Budget_Value, PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb2.Cmb2NameE, TN_Budget1.oy"
                End If

            Case 3 'Budget2

                ' Course mode for TN_Budget2. It follows the other cases, with Cmb3 in the key
                ' columns and group.
                If CheckBox3.Checked = True Then
                    If MultiColumnCombo3.Text = "" Then
                        MsgBox("กรุณาเลือกข้อมูล!!!")
                        MultiColumnCombo3.Focus()
                        Exit Sub
                    Else


                        If TextBox3.Text = "" Then

                            ' The remaining budget for TN_Budget2 groups, filtered by course name
                            ' and company.
                            sql = "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ  " & _
                            " FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                            "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                            "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                            "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                            "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                            " where TN_Patern__Course.Patern_name =  '" & MultiColumnCombo3.Text.Replace("'", "''") & "'   and TN_Patern__Course.companyid = " & CompanyID & "    " & _
                            " group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "


                        Else
                            ' The same query as above, limited to one course run through
                            ' Val(TextBox3.Text).
                            sql = "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ   " & _
                               "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                               "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                               "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                               "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                               "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                               " where TN_Patern__Course.Patern_name =  '" & MultiColumnCombo3.Text.Replace("'", "''") & "' and  TN_Patern__Course.Patern_n = " & Val(TextBox3.Text) & "     and TN_Patern__Course.companyid = " & CompanyID & "    " & _
                               "group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "
                        End If

                    End If

                Else
                    ' Unlike cases 1 and 2, this branch assigns the default year query first and
                    ' then lets month mode or all-years mode overwrite it. When neither box is
                    ' checked, the default stays.
                    sql = "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ   " & _
                             "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                             "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                             "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                             "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                             "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                              " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget2.oy = " & Val(MultiColumnCombo1.Text) & "     group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "

                    If CheckBox2.Checked = True Then
                        ' Month mode for TN_Budget2. An empty month returns before the default
                        ' query reaches the preview. Otherwise the year, month, company and oy
                        ' filters replace the default.
                        If mccMonth.Text = "" Then
                            MsgBox("กรุณาเลือกข้อมูล!!!")
                            mccMonth.Focus()
                            Exit Sub
                        Else
                            sql = _
                          "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ   " & _
                           "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                           "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                           "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                           "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                           "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                            " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'  and TN_Budget2.oy = " & Val(MultiColumnCombo1.Text) & "     group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "

                        End If

                    ElseIf CheckBox1.Checked = True Then
                        ' All-years mode for TN_Budget2, filtered only by company.
                        sql = "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ   " & _
                        "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                        "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                        "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                        "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                        "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                         " where TN_Patern__Course.companyid = " & CompanyID & "     group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "

                    Else
                        sql = "SELECT  TN_Budget2.Budget_Value -  sum (TN_Patern__Course.patern_budget)   as งบคงเหลือ  , sum(TN_Patern__Course.patern_budget) as  ค่าใช้จ่ายการอบรม,   TN_Budget2.Budget_Value as งบประมาณ, PNM_Cmb3.Cmb3Code as  รหัสกลุ่มข้อมูล, PNM_Cmb3.Cmb3NameT  as ชื่อกลุ่มข้อมูลไทย, PNM_Cmb3.Cmb3NameE  as ชื่อกลุ่มข้อมูลอังกฤษ, TN_Budget2.oy as ปีที่ตั้งงบ   " & _
                                 "FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
                                 "                     TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
                                 "                     PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                                 "                     TN_Budget2 AS TN_Budget2 ON PNT_Person.Cmb3ID = TN_Budget2.Cmb3ID LEFT OUTER JOIN " & _
                                 "                     PNM_Cmb3 AS PNM_Cmb3 ON TN_Budget2.Cmb3ID = PNM_Cmb3.Cmb3ID" & _
                                  " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'   and TN_Patern__Course.companyid = " & CompanyID & " and TN_Budget2.oy = " & Val(MultiColumnCombo1.Text) & "     group BY      TN_Budget2.Budget_Value, PNM_Cmb3.Cmb3Code, PNM_Cmb3.Cmb3NameT, PNM_Cmb3.Cmb3NameE, TN_Budget2.oy "

                    End If


                End If

        End Select


        ' The preview form receives the finished SQL through str_ and the current title through
        ' rptName. It is shown modally, so this handler waits until it closes.
        Dim frmpreview As New frmShowExcelandSave
        frmpreview.Show_3D = True
        frmpreview.str_ = sql
        frmpreview.rptName = Me.Text
        frmpreview.ShowDialog()


    End Sub
    ''' <summary>
    ''' Course mode. It clears the other two modes, which runs their handlers, and enables the
    ''' course picker and the run-number box. It also reloads the course names each time the box is
    ''' checked. Unchecking disables both inputs.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox2.Checked = False
            CheckBox1.Checked = False
            MultiColumnCombo3.Enabled = True
            TextBox3.Enabled = True
            Call getpatern()
        Else
            MultiColumnCombo3.Enabled = False
            TextBox3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills MultiColumnCombo3 with the distinct course names for the current company. The Button1
    ''' course-mode queries match against this text.
    ''' </summary>
    Private Sub getpatern()
        sql = "select distinct patern_name from TN_Patern__Course  where companyid = " & CompanyID & ""
        Try
            ds.Tables("patern").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "patern")
        MultiColumnCombo3.DataSource = ds.Tables("patern")
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Date-range mode for Button3. The year and month pickers are disabled and the two calendar
    ''' combos are enabled. Unchecking re-enables both year and month, whatever CheckBox2's state
    ''' is.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ccmYear.Enabled = False
            mccMonth.Enabled = False
            CalendarCombo1.Enabled = True
            CalendarCombo2.Enabled = True
        Else
            ccmYear.Enabled = True
            mccMonth.Enabled = True
            CalendarCombo1.Enabled = False
            CalendarCombo2.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Time-range mode for Button3. The start and end time inputs are enabled and the year and
    ''' month pickers are disabled. Unchecking restores year and month and disables the time inputs.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            Caltime.Enabled = True
            Caltimeend.Enabled = True
            ccmYear.Enabled = False
            mccMonth.Enabled = False
        Else
            ccmYear.Enabled = True
            mccMonth.Enabled = True
            Caltime.Enabled = False
            Caltimeend.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Builds a per-course attendance report that counts trainees for each course and approval
    ''' combination. The base query filters on the chosen year and month. CheckBox5 replaces it with
    ''' a time-range query, and CheckBox4, which is checked after CheckBox5, replaces it with a
    ''' date-range query. When both are checked, the date range wins and the time range moves into
    ''' sqlwhere2.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        sqlwhere2 = "" : wh = ""
        ' CheckBox6 also requires ftfy1 = 1 and ftfy2 = 1. Both forms of sqlcom begin with " and",
        ' so every base query above must already end with a WHERE condition.
        If CheckBox6.Checked = True Then
            sqlcom = " and TN_Patern__Course.companyid = " & CompanyID & "  and TN_Patern__Course.ftfy1 = 1  and TN_Patern__Course.ftfy2 = 1   "
        Else
            sqlcom = " and TN_Patern__Course.companyid = " & CompanyID & " "
        End If

        ' Default query: the year and month of Patern_Date must match ccmYear and mccMonth. The
        ' 'H:mm:ss' item is a constant text column named _time that appears on every row.
        sql = "SELECT     COUNT(TN_TrainPerson.PersonID) as  จำนวนผู้เข้าอบรมในหลักสูตร, TN_Patern__Course.ftfy1 as ส่งรับรองหลักสูตรที่กรมพัฒนาฝีมือแรงงาน , TN_TrainPerson.bookapp as  หน่วยงานทีรับรอง , TN_TrainPerson.noapp as เลขที่หนังสือรับรอง, TN_TrainPerson.dateapp as วันที่รับรอง, " & _
              "                      TN_Patern__Course.Patern_Name AS ชื่อหลักสูตร, TN_Patern__Course.Patern_N AS ครั้งที่ฝึกอบรม, TN_Patern__Course.Patern_Budget  AS ค่าฝึกอบรมหลักสูตรต่อคน, TN_Patern__Course.Patern_Hour AS ชั่วโมงการฝึกอบรม, " & _
              "                      TN_Patern__Course.Patern_Time as T1, TN_Patern__Course.Patern_EndTime as E1, TN_Patern__Course.b17 AS ค่าใช้จ่ายรวมของหลักสูตร, 'H:mm:ss' AS _time, " & _
              "                      TN_Patern__Course.Patern_Date   AS วันที่เริ่มอบรม, TN_Patern__Course.Patern_End , TN_Patern__Course.Patern_End AS วันที่สิ้้นสุดการฝึกอบรม , TN_Patern__Course.Patern_Code, TN_Patern__Course.Trainstatus" & _
              " FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
              "                      TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
              "                      PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID" & _
              " where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & ccmYear.Value.Year & "'  and  DATEPART ( month  , TN_Patern__Course.Patern_Date  ) = '" & mccMonth.Value & "'  "

        ' Time mode. The whole query is replaced with one that filters Patern_Time between two
        ' values. Both values use the same fixed date literal, so only the texts of Caltime and
        ' Caltimeend differ.
        If CheckBox5.Checked = True Then
            sql = "SELECT     COUNT(TN_TrainPerson.PersonID) as  จำนวนผู้เข้าอบรมในหลักสูตร ,TN_Patern__Course.ftfy1 as ส่งรับรองหลักสูตรที่กรมพัฒนาฝีมือแรงงาน , TN_TrainPerson.bookapp as  หน่วยงานทีรับรอง , TN_TrainPerson.noapp as เลขที่หนังสือรับรอง, TN_TrainPerson.dateapp as วันที่รับรอง, " & _
              "                      TN_Patern__Course.Patern_Name AS ชื่อหลักสูตร, TN_Patern__Course.Patern_N AS ครั้งที่ฝึกอบรม, TN_Patern__Course.Patern_Budget  AS ค่าฝึกอบรมหลักสูตรต่อคน, TN_Patern__Course.Patern_Hour AS ชั่วโมงการฝึกอบรม, " & _
              "                      TN_Patern__Course.Patern_Time as T1, TN_Patern__Course.Patern_EndTime as E1, TN_Patern__Course.b17 AS ค่าใช้จ่ายรวมของหลักสูตร, 'H:mm:ss' AS _time, " & _
              "                      TN_Patern__Course.Patern_Date   AS วันที่เริ่มอบรม, TN_Patern__Course.Patern_End , TN_Patern__Course.Patern_End AS วันที่สิ้้นสุดการฝึกอบรม , TN_Patern__Course.Patern_Code, TN_Patern__Course.Trainstatus" & _
              " FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
              "                      TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
              "                      PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID where   TN_Patern__Course.Patern_Time   between  " & _
             "'2005-01-07 " & Caltime.Text & "' and  " & _
             "'2005-01-07 " & Caltimeend.Text & "'"

        End If

        ' Date-range mode. Patern_Date must lie between the two calendar values, inclusive, after
        ' ConvertDate formats each one.
        If CheckBox4.Checked Then

            sql = "SELECT     COUNT(TN_TrainPerson.PersonID) as  จำนวนผู้เข้าอบรมในหลักสูตร ,TN_Patern__Course.ftfy1 as ส่งรับรองหลักสูตรที่กรมพัฒนาฝีมือแรงงาน , TN_TrainPerson.bookapp as  หน่วยงานทีรับรอง , TN_TrainPerson.noapp as เลขที่หนังสือรับรอง, TN_TrainPerson.dateapp as วันที่รับรอง, " & _
             "                      TN_Patern__Course.Patern_Name AS ชื่อหลักสูตร, TN_Patern__Course.Patern_N AS ครั้งที่ฝึกอบรม, TN_Patern__Course.Patern_Budget  AS ค่าฝึกอบรมหลักสูตรต่อคน, TN_Patern__Course.Patern_Hour AS ชั่วโมงการฝึกอบรม, " & _
             "                      TN_Patern__Course.Patern_Time as T1, TN_Patern__Course.Patern_EndTime as E1, TN_Patern__Course.b17 AS ค่าใช้จ่ายรวมของหลักสูตร, 'H:mm:ss' AS _time, " & _
             "                      TN_Patern__Course.Patern_Date   AS วันที่เริ่มอบรม, TN_Patern__Course.Patern_End , TN_Patern__Course.Patern_End AS วันที่สิ้้นสุดการฝึกอบรม, TN_Patern__Course.Patern_Code, TN_Patern__Course.Trainstatus" & _
             " FROM         TN_TrainPerson AS TN_TrainPerson LEFT OUTER JOIN " & _
             "                      TN_Patern__Course AS TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN " & _
             "                      PNT_Person AS PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID" & _
             " where  TN_Patern__Course.Patern_Date   >= '" & ConvertDate(CalendarCombo1.Value) & "'  and  " & _
             "TN_Patern__Course.Patern_Date  <= '" & ConvertDate(CalendarCombo2.Value) & "'   "

            If CheckBox5.Checked = True Then
                ' A time input whose text is only ":" counts as empty. The time filter is added
                ' only when both the start and end inputs hold a time. Otherwise sqlwhere2 stays
                ' empty and only the date range applies.
                If Caltime.Text.Trim <> ":" Then
                    Dim T1() As String
                    T1 = Split(Caltime.Text, ":")
                    wh = wh & "and  "
                    If Caltimeend.Text.Trim <> ":" Then

                        Dim T2() As String
                        T2 = Split(Caltimeend.Text, ":")
                        ' The time condition built here follows the date-range WHERE clause and
                        ' comes before sqlcom, which gives "... <= 'end' and Patern_Time between
                        ' ... and companyid = ...".
                        Me.sqlwhere2 = wh & "  TN_Patern__Course.Patern_Time   between  " & _
                       "'2005-01-07 " & Caltime.Text & "' and  " & _
                       "'2005-01-07 " & Caltimeend.Text & "'  "

                    Else


                    End If
                End If
            End If

        End If

        ' Every non-aggregated column is in the GROUP BY, so COUNT(PersonID) counts trainees per
        ' distinct combination. For example, 12 trainees of one course run with the same approval
        ' fields give one row with a count of 12. Trainees with different noapp values split into
        ' separate rows.
        sqlwhere = " GROUP BY TN_Patern__Course.ftfy1 ,TN_TrainPerson.bookapp, TN_TrainPerson.noapp, TN_TrainPerson.dateapp, TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, " & _
                      "                      TN_Patern__Course.Patern_Budget, TN_Patern__Course.Patern_Hour, TN_Patern__Course.Patern_Time, TN_Patern__Course.Patern_EndTime, " & _
                      "                      TN_Patern__Course.b17, TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End, TN_Patern__Course.Patern_Code, " & _
                      "                      TN_Patern__Course.Trainstatus"
        ' The order of the pieces matters: base WHERE, then the optional time filter, then the
        ' company filter, then GROUP BY. Moving sqlwhere earlier would put conditions after the
        ' GROUP BY.
        sql = sql & sqlwhere2 & sqlcom & sqlwhere
        Dim frmpreview As New frmShowExcelandSave
        frmpreview.Show_3D = True
        frmpreview.str_ = sql
        frmpreview.rptName = Me.Text
        frmpreview.ShowDialog()
        Exit Sub


    End Sub

    ''' <summary>
    ''' Rewrites the stored start and end time of every course row, for all companies. Each value
    ''' keeps its hours, minutes and seconds but moves to a fixed date. The year of that date
    ''' depends on the current culture.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cExecute = New connExecute()
        Dim d1, d2 As DateTime
        d1 = New DateTime
        d2 = New DateTime

        ' No WHERE clause is used, so every course row is read and later updated.
        sql = "select patern_time ,patern_id , patern_endtime from  TN_Patern__Course "
        Try
            ds.Tables("dtd").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "dtd")

        ' A null patern_time or patern_endtime cannot be assigned to a DateTime. That assignment
        ' is outside the Try, so such a row raises an exception that ends the loop.
        For Each r As DataRow In ds.Tables("dtd").Rows
            d1 = r("patern_time")
            d2 = r("patern_endtime")

            Dim curr As String = Globalization.CultureInfo.CurrentCulture.Name
            ' Under the th-TH culture the fixed year is 1462; under any other culture it is 2005.
            ' For example, a start of 08:30:00 becomes 1 July 2005 08:30:00 on a non-Thai culture.
            ' The values pass through the Fdate and fdateend pickers before they go into SQL.
            If curr = "th-TH" Then
                Fdate.Value = New DateTime(1462, 7, 1, d1.TimeOfDay.Hours, d1.TimeOfDay.Minutes, d1.TimeOfDay.Seconds)
                fdateend.Value = New DateTime(1462, 7, 1, d2.TimeOfDay.Hours, d2.TimeOfDay.Minutes, d2.TimeOfDay.Seconds)
            Else
                Fdate.Value = New DateTime(2005, 7, 1, d1.TimeOfDay.Hours, d1.TimeOfDay.Minutes, d1.TimeOfDay.Seconds)
                fdateend.Value = New DateTime(2005, 7, 1, d2.TimeOfDay.Hours, d2.TimeOfDay.Minutes, d2.TimeOfDay.Seconds)
            End If
            ' Each row is updated separately with its own command, and any failure is swallowed. A
            ' row that fails to update is skipped and the loop moves on to the next one.
            Try
                ' The picker values are turned into text with the default DateTime to String
                ' conversion, so the literal's format follows the current culture.
                cmdsqlStr = "update TN_Patern__Course  set patern_time = '" & Fdate.Value & "', patern_endtime = '" & fdateend.Value & "' where patern_id = " & r("patern_id") & "  "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception
            End Try

        Next


    End Sub
End Class
