''' <summary>
''' Where Mono's WinForms data binding differs from .NET's in a way the forms rely on. Mono's
''' EndCurrentEdit does not pull the bound controls' values into the row (PullBound does), and Mono
''' validates every child when a form closes, where an empty text bound to a number fails and keeps
''' the form open (EmptyAsNull lets empty text reach the row as DBNull, as an empty entry means).
''' </summary>
Public Module MonoBinding

    ''' <summary>Writes each control's value into the current row of the binding manager; a value that does not parse is left out.</summary>
    Public Sub PullBound(ByVal bm As BindingManagerBase)
        For Each b As Binding In bm.Bindings
            Try
                b.WriteValue()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>Makes empty text in the bindings of this control and its children parse as DBNull for non-text fields.</summary>
    Public Sub EmptyAsNull(ByVal root As Control)
        For Each b As Binding In root.DataBindings
            AddHandler b.Parse, AddressOf ParseEmpty
        Next
        For Each c As Control In root.Controls
            EmptyAsNull(c)
        Next
    End Sub

    Private Sub ParseEmpty(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If e.Value Is Nothing OrElse (TypeOf e.Value Is String AndAlso CStr(e.Value).Trim() = "" AndAlso e.DesiredType IsNot GetType(String)) Then e.Value = DBNull.Value
    End Sub
End Module
