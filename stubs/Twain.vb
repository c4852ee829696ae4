' Stand-in for TwainLib and GdiPlusLib (the TWAIN scanning helper library, not available here): no scanner is attached, so nothing is ever transferred.

Namespace TwainLib

    Public Enum TwainCommand
        [Not] = -1
        Null = 0
        TransferReady = 1
        CloseRequest = 2
        CloseOk = 3
        DeviceEvent = 4
    End Enum

    Public Class Twain
        Private _closePending As Boolean

        Public Sub Init(ByVal hwndp As IntPtr)
        End Sub

        ' No source to choose from.
        Public Sub [Select]()
        End Sub

        ' No source opens: the next message passed in reports the source closed, so the caller ends its scan.
        Public Sub Acquire()
            _closePending = True
        End Sub

        Public Function PassMessage(ByRef m As Message) As TwainCommand
            If _closePending Then
                _closePending = False
                Return TwainCommand.CloseRequest
            End If
            Return TwainCommand.Not
        End Function

        Public Function TransferPictures() As ArrayList
            Return New ArrayList
        End Function

        Public Sub CloseSrc()
            _closePending = False
        End Sub

        Public Sub Finish()
        End Sub
    End Class

End Namespace

Namespace GdiPlusLib

    Public Class Gdip
        ' Never reached without a scanner; nothing is written.
        Public Shared Function SaveDIBAs(ByVal picname As String, ByVal bminfo As IntPtr, ByVal pixdat As IntPtr) As Boolean
            Return False
        End Function
    End Class

End Namespace
