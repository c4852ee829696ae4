' Checks required inputs on one form tab before saving, and switches the form's action buttons as
' the user moves between tabs. The click handler walks the required combos, date pickers and text
' boxes in a fixed order and stops at the first empty one. Only when all are filled does it call
' updatetab3 and then datata3. The tab handler reads the shared appchk mode to decide which
' buttons show on the first tab.
Imports iAnywhere.Data.AsaClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The checks form one ElseIf chain, so only the first empty control is reported and
        ' focused, and the user must click again to find the next gap. LangRe "E" picks the
        ' English text, and any other value picks the second-language text.
        If MultiColumnCombo3.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo3.Focus()
        ElseIf MultiColumnCombo4.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo4.Focus()
        ElseIf MultiColumnCombo6.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo6.Focus()
        ElseIf MultiColumnCombo7.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo7.Focus()
        ElseIf MultiColumnCombo8.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo8.Focus()
        ElseIf MultiColumnCombo5.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            MultiColumnCombo5.Focus()
        ElseIf CalendarCombo8.IsNullDate Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            CalendarCombo8.Focus()
        ElseIf CalendarCombo7.IsNullDate Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            CalendarCombo7.Focus()
        ElseIf CalendarCombo11.IsNullDate Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            CalendarCombo11.Focus()

        ElseIf TextBox8.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            TextBox8.Focus()
        ElseIf TextBox9.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            TextBox9.Focus()
        ElseIf TextBox10.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data!!!")
            Else
                MsgBox("กรุณากำหนดข้อมูล!!!")
            End If
            TextBox10.Focus()
        Else
            updatetab3()
            datata3()

        End If
    End Sub

    ''' <summary>
    ''' Each branch sets visibility outright, so the result depends on the new tab and appchk rather
    ''' than the previous tab. Tab indexes above 2 change nothing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            ' Back on the first tab, the buttons are as Load set them for the menu mode.
            Button1.Visible = appchk = "1" OrElse appchk = "2" OrElse appchk = "3"
            Button2.Visible = True
            Button5.Visible = appchk = "1"
            Button6.Visible = appchk = "3"

        End If

        ' The second and third tabs hide Button1, Button5 and Button6 but leave Button2 unchanged.
        If TabControl1.SelectedIndex = 1 Then
            Button5.Visible = False
            Button1.Visible = False
            Button6.Visible = False

        End If

        If TabControl1.SelectedIndex = 2 Then
            Button5.Visible = False
            Button1.Visible = False
            Button6.Visible = False

        End If
    End Sub


End Class
