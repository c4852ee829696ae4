' Holds application-wide shared state and helpers: single instances of the message box, grid,
' toolbar and form-language helpers exposed through read-only properties, record navigation over
' form bindings, loading of configuration and label text from the database, and translation of
' form captions. The navigation functions act on the BindingManagerBase that a form's
' BindingContext keeps for one DataSet and table name, so they move every control bound to that
' same pair. GetConfig and GetLabelName read through adoConn and fill shared variables, so the
' connection must be usable before either runs.
Imports WindowsApplication1.DanhMuc
Module App

    Public frmMain As New FrmMain

    ''' <summary>
    ''' Created once with the module, so every caller of msgBoxNew gets this same instance.
    ''' </summary>
    Dim msg As New msgBoxNew
    Public ReadOnly Property msgBoxNew() As msgBoxNew
        Get
            Return msg
        End Get

    End Property

    Dim Grid As New setGrid
    Public ReadOnly Property setGridEx() As setGrid
        Get
            Return Grid
        End Get

    End Property

    Dim Toolbar As New SetToolBar
    Public ReadOnly Property SetToolBar() As SetToolBar
        Get
            Return Toolbar
        End Get

    End Property

#Region "Sub Control DataSet"
    Public CustomerCode As String
    Public CustomerID As Int32
    Public Fname As String
    Public Lname As String
    Public Address As String
    Public BirthDate As Date
    Public CardValue As Double
    Public CardExpire As Date
    Public rptName As String
    Public sqlParameter As String
    Public sqlSelecttionFormular As String
    Public BillID As String

    ''' <summary>
    ''' Advances the current row by one on the manager keyed by Ds and tbName. tbName must match the
    ''' data member the controls were bound with, and defaults to "table1". The same DataSet is
    ''' returned unchanged, so the call can sit inside an expression.
    ''' </summary>
    Public Function DS_MoveNext(ByVal M As Form, ByVal Ds As DataSet, Optional ByVal tbName As String = "table1") As DataSet
        Dim i As Integer
        Dim mn As BindingManagerBase = M.BindingContext(Ds, tbName)
        i = mn.Position
        mn.Position = i + 1
        Return Ds
    End Function
    ''' <summary>
    ''' Mirrors DS_MoveNext but steps the position back by one on the same Ds and tbName manager.
    ''' </summary>
    Public Function DS_MovePervious(ByVal M As Form, ByVal Ds As DataSet, Optional ByVal tbName As String = "table1") As DataSet
        Dim i As Integer
        Dim mn As BindingManagerBase = M.BindingContext(Ds, tbName)
        i = mn.Position
        mn.Position = i - 1
        Return Ds
    End Function
    Public Function DS_MoveFirst(ByVal M As Form, ByVal Ds As DataSet, Optional ByVal tbName As String = "table1") As DataSet
        M.BindingContext(Ds, tbName).Position = 0
        Return Ds
    End Function
    Public Function DS_MoveLast(ByVal M As Form, ByVal Ds As DataSet, Optional ByVal tbName As String = "table1") As DataSet
        ' The last row index is Rows.Count - 1, so a table of 5 rows moves to position 4. tbName
        ' must name a table in Ds, or Tables(tbName) returns Nothing and reading Rows fails.
        M.BindingContext(Ds, tbName).Position = Ds.Tables(tbName).Rows.Count - 1
        Return Ds
    End Function

    ''' <summary>
    ''' Reads only the first row of PNM_Config. Each CBool or CInt conversion throws if the table is
    ''' empty or the column holds DBNull.
    ''' </summary>
    Function GetConfig()
        Dim da As New Mydata(adoConn, "")
        Dim ds As New DataSet
        sql = "select * from PNM_Config"
        da.GetDataset(ds, sql, "Config")

        CalWorkOld = CBool(ds.Tables("Config").Rows(0).Item("CalWorkOld"))
        NumEmpID = CInt(ds.Tables("Config").Rows(0).Item("NumEmpID"))
        NumCardID = CInt(ds.Tables("Config").Rows(0).Item("NumCardID"))
        NumIdentID = CInt(ds.Tables("Config").Rows(0).Item("NumIdentID"))
        NumSSFID = CInt(ds.Tables("Config").Rows(0).Item("NumSSFID"))
        NumTaxID = CInt(ds.Tables("Config").Rows(0).Item("NumTaxID"))
        NumPFID = CInt(ds.Tables("Config").Rows(0).Item("NumPFID"))
        NumContactNo = CInt(ds.Tables("Config").Rows(0).Item("NumContactNo"))


    End Function

    ''' <summary>
    ''' Copies rows 0 through 6 of tbllabel into LabelT and LabelE at the same index, so the query
    ''' must return at least seven rows in the order the arrays expect.
    ''' </summary>
    Function GetLabelName()
        Dim GetMasterData As New GetMasterData
        Dim da As New Mydata(adoConn, "")
        Dim ds As New DataSet
        GetMasterData.GettblLabel(ds, da)
        Dim i As Int32 = 0
        For i = 0 To 6
            LabelT(i) = ds.Tables("tbllabel").Rows(i).Item("tblLabelT")
            LabelE(i) = ds.Tables("tbllabel").Rows(i).Item("tblLabelE")

        Next

    End Function


#End Region
    Public frmName As String
    Public Pwd As String
    Public User As String
    Public Host As String
    Public DBName As String

    Dim Lang As New LangPublicForm
    Public ReadOnly Property LangPublicForm() As LangPublicForm
        Get
            Return Lang
        End Get

    End Property

    ''' <summary>
    ''' Translates captions through LangPublicForm.GetText. obja(0) must be the Form, and each later
    ''' element is a container whose direct child controls are translated. Controls nested deeper
    ''' are not visited.
    ''' </summary>
    Sub SetCtrl(ByVal ParamArray obja() As Object)
        Dim frm As System.Windows.Forms.Form = obja(0)

        frm.Text = LangPublicForm.GetText(frm.Text)
        ' Pos starts at 1 and rises with i, so it always indexes the same element as i.
        Dim Pos As Int32 = 1

        For i As Int32 = 1 To obja.Length - 1 Step +1

            Dim frmCtrl As Object = obja(Pos)
            ' Only GroupBox, TabPage and ButtonBar containers have their own caption translated.
            ' Other containers still have their children processed.
            If TypeOf frmCtrl Is GroupBox Then
                frmCtrl.Text = LangPublicForm.GetText(frmCtrl.Text)
            ElseIf TypeOf frmCtrl Is TabPage Then
                frmCtrl.text = LangPublicForm.GetText(frmCtrl.text)
            ElseIf TypeOf frmCtrl Is Janus.Windows.ButtonBar.ButtonBar Then
                ' Only the first group of a ButtonBar is translated.
                frmCtrl.Groups(0).Text = LangPublicForm.GetText(frmCtrl.Groups(0).Text)
            End If
            Dim ctrl As Object
            Dim j As Integer
            For j = 0 To frmCtrl.Controls.Count - 1 Step +1
                ctrl = frmCtrl.controls(j)

                If (TypeOf ctrl Is Button) Then
                    ctrl.text = LangPublicForm.GetText(ctrl.text)
                ElseIf (TypeOf ctrl Is Label) Then
                    ctrl.text = LangPublicForm.GetText(ctrl.text)
                ElseIf (TypeOf ctrl Is GroupBox) Then
                    ctrl.text = LangPublicForm.GetText(ctrl.text)
                ElseIf (TypeOf ctrl Is CheckBox) Then
                    ctrl.text = LangPublicForm.GetText(ctrl.text)
                ElseIf (TypeOf ctrl Is TabPage) Then
                    ctrl.text = LangPublicForm.GetText(ctrl.text)
                ElseIf (TypeOf ctrl Is Janus.Windows.GridEX.GridEX) Then
                    Dim Col As Janus.Windows.GridEX.GridEXColumn
                    For Each Col In ctrl.RootTable.Columns
                        Col.Caption = LangPublicForm.GetText(Col.Caption)
                    Next
                    Dim Dr As Janus.Windows.GridEX.GridEXDropDown
                    For Each Dr In ctrl.DropDowns
                        For Each Col In Dr.Columns
                            Col.Caption = LangPublicForm.GetText(Col.Caption)

                        Next
                        ' After a drop-down's column captions are translated, its DisplayMember is
                        ' set to the key of the last column visited.
                        Dr.DisplayMember = Col.Key
                    Next

                    ' A grid with no column set makes ColumnSets(0) throw, and the empty Catch
                    ' lets such grids pass.
                    Try
                        ctrl.RootTable.ColumnSets(0).Caption = LangPublicForm.GetText(ctrl.RootTable.ColumnSets(0).Caption)
                    Catch ex As Exception

                    End Try


                ElseIf (TypeOf ctrl Is Janus.Windows.GridEX.EditControls.MultiColumnCombo) Then
                    Dim col As Janus.Windows.GridEX.GridEXColumn



                    For Each col In ctrl.DropDownList.Columns
                        col.Caption = LangPublicForm.GetText(col.Caption)
                    Next
                    ' As with grid drop-downs, the combo displays the key of the last column
                    ' visited.
                    ctrl.DropDownList.DisplayMember = col.Key
                End If

            Next

            Pos = Pos + 1
        Next

    End Sub


End Module
