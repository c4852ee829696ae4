Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows a form job opens: each message box gets the next button text given (else OK or its
''' first button) and its text is kept in Messages; a form of a type given to OnForm is handed to its action.
''' Runs on a WinForms timer, so it acts while the code under test sits in ShowDialog or MsgBox.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray buttons() As String)
        For Each b As String In buttons
            answers.Enqueue(b)
        Next
        timer.Start()
    End Sub

    Public Function OnForm(Of T As Form)(ByVal act As Action(Of T)) As Dialogs
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(CType(f, T))))
        Return Me
    End Function

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse seen.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                seen.Add(f)
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim want As String = If(answers.Count > 0, answers.Dequeue(), "OK")
                Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = want)
                If b Is Nothing Then b = buttons.First()
                b.PerformClick()
            Else
                For Each h In handlers
                    If h.Key.IsInstanceOfType(f) Then
                        seen.Add(f)
                        Dim act As Action(Of Form) = h.Value
                        f.BeginInvoke(New Action(Sub() act(f)))
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim until As Date = Now.AddMilliseconds(ms)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Clicks the middle of a control with the mouse through the X server (XTEST), as a user does: the click reaches it as a window message.</summary>
    Public Shared Sub MouseClick(ByVal c As Control)
        Dim p As Drawing.Point = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Dim x As IntPtr = XOpenDisplay(IntPtr.Zero)
        XTestFakeMotionEvent(x, -1, p.X, p.Y, 0)
        XTestFakeButtonEvent(x, 1, 1, 0)
        XTestFakeButtonEvent(x, 1, 0, 0)
        XCloseDisplay(x)
    End Sub
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (ByVal display As IntPtr, ByVal screen As Integer, ByVal x As Integer, ByVal y As Integer, ByVal delay As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (ByVal display As IntPtr, ByVal button As Integer, ByVal press As Integer, ByVal delay As ULong) As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
