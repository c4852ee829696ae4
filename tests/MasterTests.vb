Imports System.Linq
Imports WindowsApplication1
Imports Janus.Windows.GridEX

''' <summary>FrmAddCourse as the menus open it, and each master list opened from its buttons: add, edit, delete.</summary>
Public Class MasterTests
    Implements IDisposable
    Private ReadOnly main As New Form With {.IsMdiContainer = True}
    Private ReadOnly tag As String = "h6" & Now.Ticks

    Public Sub New()
        TestDb.Connect()
        CompanyID = 1
        MixSud = False
        cExecute = New connExecute
        Try
            App.LangPublicForm.SetArr() ' as Sub main does at start (a second call throws)
        Catch ex As ArgumentException
        End Try
        ' What the login's DDL adds on the SQL Anywhere path (frmLogin.vb UpdateSybase, frmLogin.SchemaUpgrade.vb addf).
        For Each ddl As String In New String() {"alter table TN_Course add Companyid numeric(18) null;",
                " ALTER TABLE  TN_Tmppass Add Tmp_PassNamee   varchar (200)  NULL ",
                " CREATE TABLE TN_TrainImporttant (	importtantID numeric(30,6)NOT NULL DEFAULT autoincrement,	importtantName varchar(250) NULL,importtantNameE varchar(250) NULL,	PRIMARY KEY ( importtantID ))"}
            Try
                Exec(ddl)
            Catch ex As Exception
            End Try
        Next
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MixSud = False
        main.Close()
        main.Dispose()
    End Sub

    ''' <summary>As the data menu (FrmMain.PersonSyncAndTrainingMenus.vb) opens it.</summary>
    Private Function OpenAddCourse() As FrmAddCourse
        Dim frm As New FrmAddCourse
        frm.MdiParent = main
        frm.Show()
        frm.Dock = DockStyle.Fill
        Return frm
    End Function

    ''' <summary>Clicks the button, runs act on the master form T while its dialog is open, closes it; gives the message box texts.</summary>
    Private Function Through(Of T As Form)(ByVal button As Button, ByVal act As Action(Of T), ParamArray answers() As String) As List(Of String)
        Dim err As Exception = Nothing, ran As Boolean = False
        Using d As New Dialogs(answers), guard As New Timer With {.Interval = 20000}
            ' A dialog other than T would wait for ever: close every modal form after 20 s.
            AddHandler guard.Tick, Sub() Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList().ForEach(Sub(x) x.Close())
            guard.Start()
            ' Posted, so the timer that answers the message boxes can tick while act runs.
            d.OnForm(Of T)(Sub(f) f.BeginInvoke(New Action(
                               Sub()
                                   Try
                                       ran = True
                                       act(f)
                                   Catch ex As Exception
                                       err = ex
                                   End Try
                                   f.Close()
                               End Sub)))
            button.PerformClick()
            Assert.True(ran, GetType(T).Name & " did not open")
            If err IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & err.Message, err)
            Return d.Messages
        End Using
    End Function

    Private Shared Sub Sel(ByVal g As GridEX, ByVal id As String)
        Assert.True(g.Find(g.RootTable.Columns(0), ConditionOperator.Equal, id, 0, 1), "row " & id)
    End Sub

    ''' <summary>
    ''' Through the grid: adds a row named name, renames it, clicks delete while refTable.refCol uses it (refused)
    ''' and, unless keep, again once unused (deleted). A filler row first keeps the new row off ID 1, which is never deleted.
    ''' </summary>
    Private Function Crud(ByVal g As GridEX, ByVal del As Button, ByVal col As Object, ByVal name As String, ByVal table As String,
                          ByVal idCol As String, ByVal nameCol As String, ByVal refTable As String, ByVal refCol As String,
                          Optional ByVal keep As Boolean = False, Optional ByVal afterAdd As Action(Of String) = Nothing) As String
        g.MoveToNewRecord()
        g.SetValue(col, name)
        g.UpdateData()
        Dim id As String = Scalar("select " & idCol & " from " & table & " where " & nameCol & " = ?", name)
        Assert.NotEqual("", id)
        If afterAdd IsNot Nothing Then afterAdd(id)
        Sel(g, id)
        g.SetValue(col, name & "e")
        g.UpdateData()
        Dim count = Function() Scalar("select count(*) from " & table & " where " & nameCol & " = ?", name & "e")
        Assert.Equal("1", count())
        Exec("insert into " & refTable & " (" & refCol & ") values (?)", CInt(id))
        Sel(g, id)
        del.PerformClick()
        Assert.Equal("1", count())
        Exec("delete from " & refTable & " where " & refCol & " = ?", CInt(id))
        If keep Then Return id
        Sel(g, id)
        del.PerformClick()
        Assert.Equal("0", count())
        Return id
    End Function

    Private Const InUse As String = "ข้อมูลนี้ถูกใช้อยู่ ไม่สามารถลบได้"

    <Fact>
    Public Sub FrmAddCourse_ListsCategoriesAndTopics_AsBothMenusOpenIt()
        Exec("insert into TN_GroupCourse (Group_Code, Group_Name) values (?, ?)", tag, tag)
        Dim gid As String = Scalar("select Group_ID from TN_GroupCourse where Group_Name = ?", tag)
        Exec("insert into TN_Course (Course_Name, Group_ID, Companyid) values (?, ?, ?)", tag & "own", CInt(gid), 1)
        Exec("insert into TN_Course (Course_Name, Group_ID, Companyid) values (?, ?, ?)", tag & "other", CInt(gid), 2)
        Dim frm As FrmAddCourse = OpenAddCourse()
        Sel(frm.GridEX1, gid)
        Assert.Equal(1, frm.GridEX2.RowCount)
        Assert.Equal(tag & "own", frm.GridEX2.GetValue(2))
        frm.Close()

        ' frmMainEco TR1_1, with topics shared by all companies
        MixSud = True
        frm = New FrmAddCourse
        frm.MdiParent = main
        frm.Dock = DockStyle.Fill
        frm.GroupBox5.Visible = False
        frm.GridEX2.Height = frm.GridEX1.Height
        frm.Button3.Top = frm.Button2.Top
        frm.Button4.Top = frm.Button2.Top
        frm.Button6.Top = frm.Button2.Top
        frm.Show()
        Sel(frm.GridEX1, gid)
        Assert.Equal(2, frm.GridEX2.RowCount)
        frm.Button6.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub FrmGroupmas_AddsEditsAndGuardsDelete()
        Exec("insert into TN_GroupCourse (Group_Name) values ('filler')")
        Dim frm As FrmAddCourse = OpenAddCourse()
        Dim id As String = Nothing
        Dim msgs = Through(Of FrmGroupmas)(frm.Button1, Sub(f) id = Crud(f.GridEX1, f.Button2, "Group_Name", tag, "TN_GroupCourse", "Group_ID", "Group_Name", "TN_Patern__Course", "Group_ID", keep:=True))
        Assert.Equal({InUse}, msgs)
        Sel(frm.GridEX1, id)
        Assert.Equal(tag & "e", frm.GridEX1.GetValue(2))
    End Sub

    <Fact>
    Public Sub FrmCourseMaster_AddsTopicToCategoryAndCompany_EvenAfterAFailedSave_EditsAndGuardsDelete()
        Exec("insert into TN_GroupCourse (Group_Name) values (?)", tag)
        Dim gid As String = Scalar("select Group_ID from TN_GroupCourse where Group_Name = ?", tag)
        Exec("insert into TN_Course (Course_Name, Companyid) values (?, 2)", tag & "2")
        Dim frm As FrmAddCourse = OpenAddCourse()
        Dim msgs = Through(Of FrmCourseMaster)(frm.Button2,
            Sub(f)
                f.MultiColumnCombo2.Value = CInt(gid)
                f.GridEX2.MoveToNewRecord()
                f.GridEX2.SetValue("Course_Name", New String("x"c, 300)) ' too long: the save fails
                f.GridEX2.UpdateData()
                Assert.Equal("2", Scalar("select Companyid from TN_Course where Course_Name = ?", tag & "2"))
                Crud(f.GridEX2, f.Button2, "Course_Name", tag & "c", "TN_Course", "Course_ID", "Course_Name", "TN_Patern__Course", "Course_ID", keep:=True,
                     afterAdd:=Sub(id) Assert.Equal(gid & " 1", Scalar("select Group_ID || ' ' || Companyid from TN_Course where Course_ID = ?", CInt(id))))
            End Sub)
        Assert.Equal({"ไม่สามารถบันทึกได้", InUse}, msgs)
        Sel(frm.GridEX1, gid)
        Assert.Equal(tag & "ce", frm.GridEX2.GetValue(2))
    End Sub

    <Fact>
    Public Sub FrmInstitueTrain_AddsEditsAndGuardsDelete()
        Exec("insert into TN_InstitueTrain (InstitueTrainNameT) values ('filler')")
        Dim msgs = Through(Of FrmInstitueTrain)(OpenAddCourse().Button5, Sub(f) Crud(f.GridEX1, f.Button2, 1, tag, "TN_InstitueTrain", "InstitueTrainID", "InstitueTrainNameT", "TN_Patern__Course", "InstitueTrainID"))
        Assert.Equal({InUse}, msgs)
    End Sub

    <Fact>
    Public Sub FrmOrganize_AddsEditsAndGuardsDelete()
        Exec("insert into TN_Organize (Organize_NameT) values ('filler')")
        Dim msgs = Through(Of FrmOrganize)(OpenAddCourse().Button7, Sub(f) Crud(f.GridEX1, f.Button2, 1, tag, "TN_Organize", "Organize_ID", "Organize_NameT", "TN_Patern__Course", "Organize_ID",
            afterAdd:=Sub(id)
                          Sel(f.GridEX1, id)
                          f.GridEX1.SetValue(4, "addr") ' ที่อยู่
                          f.GridEX1.UpdateData()
                          Assert.Equal("addr", Scalar("select Organize_Address from TN_Organize where Organize_ID = ?", CInt(id)))
                      End Sub))
        Assert.Equal({InUse}, msgs)
    End Sub

    <Fact>
    Public Sub FrmProfessor_AddsEditsAndGuardsDelete()
        Exec("insert into TN_Professor (Professor_NameT) values ('filler')")
        Dim msgs = Through(Of FrmProfessor)(OpenAddCourse().Button8, Sub(f) Crud(f.gexProfessor, f.Button2, "Professor_NameT", tag, "TN_Professor", "Professor_ID", "Professor_NameT", "TN_Patern_Professor", "Professor_ID"))
        Assert.Equal({InUse}, msgs)
    End Sub

    <Fact>
    Public Sub FrmTraintype_AddsAfterTheRemap_EditsAndGuardsDelete()
        Exec("insert into TN_Type_Course (Type_CourseNameT) values ('filler')")
        Dim msgs = Through(Of FrmTraintype)(OpenAddCourse().Button9,
            Sub(f)
                f.TextBox1.Text = "ymp" ' shows the remap button; rows added after it must stay
                f.Button1.PerformClick()
                f.Button2.Visible = True ' the designer hides the delete button
                Crud(f.GridEX1, f.Button2, "Type_CourseNameT", tag, "TN_Type_Course", "Type_CourseID", "Type_CourseNameT", "TN_Patern__Course", "Type_CourseID")
            End Sub)
        Assert.Equal({"แก้ไขเรียบร้อย", InUse}, msgs)
    End Sub

    <Fact>
    Public Sub Frmimportant_BuildsItsControls_AddsEditsAndGuardsDelete()
        Exec("insert into TN_TrainImporttant (importtantName) values ('filler')")
        Dim msgs = Through(Of Frmimportant)(OpenAddCourse().Button10, Sub(f) Crud(f.GridEX1, f.Button2, "importtantName", tag, "TN_TrainImporttant", "importtantID", "importtantName", "TN_Planbudget", "importtantID"))
        Assert.Equal({InUse}, msgs)
    End Sub

    <Fact>
    Public Sub Frmimportant_FirstRowOfAnEmptyList_IsSavedByEnter()
        Exec("delete from TN_TrainImporttant")
        Through(Of Frmimportant)(OpenAddCourse().Button10, Sub(f)
                                                              User.Press(f.GridEX1, Keys.Insert)
                                                              User.TypeIn(f.GridEX1, "importtantName", tag)
                                                              User.Press(f.GridEX1.EditingControl, Keys.Enter)
                                                          End Sub)
        Assert.Equal("1", Scalar("select count(*) from TN_TrainImporttant where importtantName = ?", tag))
    End Sub

    <Fact>
    Public Sub FrmTmpperson_StaysThai_AddsEditsAndGuardsDeleteOnTmpPersonID()
        Exec("insert into TN_Tmppass (Tmp_PassName) values ('filler')")
        Dim msgs = Through(Of FrmTmpperson)(OpenAddCourse().Button3,
            Sub(f)
                Assert.Equal("ผลการประเมิน", f.Text)
                Crud(f.GridEX1, f.Button2, 1, tag & "ดี", "TN_Tmppass", "Tmp_PersonID", "Tmp_PassName", "TN_TrainPerson", "Tmp_PersonID")
            End Sub)
        Assert.Equal({InUse}, msgs)
    End Sub

    ''' <summary>A click on the English cell, cut off at the grid's right edge, edits that row and starts no record.</summary>
    <Fact>
    Public Sub FrmTmpperson_ClickOnTheCutOffLastCell_EditsThatRow()
        Exec("insert into TN_Tmppass (Tmp_PassName, Tmp_PassNamee) values ('filler', 'Pass')")
        Exec("insert into TN_Tmppass (Tmp_PassName, Tmp_PassNamee) values (?, 'Fail')", tag)
        Dim rows As String = Scalar("select count(*) from TN_Tmppass")
        Through(Of FrmTmpperson)(OpenAddCourse().Button3,
            Sub(f)
                Dim g As DataGridView = f.GridEX1
                Sel(f.GridEX1, Scalar("select Tmp_PersonID from TN_Tmppass where Tmp_PassName = ?", tag))
                Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(g.Columns("Column3").Index, g.CurrentCellAddress.Y, False)
                User.Press(g, Keys.Up)
                Assert.True(r.Right > g.ClientSize.Width, "cell not cut off")
                ' The second click lands right of the columns once the first has scrolled the cell into view.
                Dim p As New Drawing.Point((r.X + g.ClientSize.Width) \ 2, r.Y + 3)
                User.Click(g, p)
                User.Click(g, p)
                User.TypeIn(f.GridEX1, "Column3", "Failed")
                User.Press(f.GridEX1.EditingControl, Keys.Up)
            End Sub)
        Assert.Equal(rows, Scalar("select count(*) from TN_Tmppass"))
        Assert.Equal("Failed", Scalar("select Tmp_PassNamee from TN_Tmppass where Tmp_PassName = ?", tag))
    End Sub

    <Fact>
    Public Sub FrmSetNameDocument_AddsOnEnter_EditsAndDeletesAfterAsking()
        Dim enter = Sub(g As GridEX) GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New KeyEventArgs(Keys.Enter)})
        Dim count = Function(n As String) Scalar("select count(*) from DOC_DocumentNameTr where DocName = ?", n)
        Dim msgs = Through(Of FrmSetNameDocument)(OpenAddCourse().Button4,
            Sub(f)
                f.Button1.PerformClick()
                f.gexStatus.SetValue("DocName", tag)
                enter(f.gexStatus)
                Assert.Equal("1", count(tag))
                Dim id As String = Scalar("select DocID from DOC_DocumentNameTr where DocName = ?", tag)
                Sel(f.gexStatus, id)
                f.gexStatus.SetValue("DocName", tag & "e")
                enter(f.gexStatus)
                Assert.Equal("1", count(tag & "e"))
                Sel(f.gexStatus, id)
                f.Button4.PerformClick()
                Assert.Equal("1", count(tag & "e"))
                f.Button4.PerformClick()
                Assert.Equal("0", count(tag & "e"))
            End Sub, "No", "Yes")
        Assert.Equal(2, msgs.Count)
    End Sub
End Class
