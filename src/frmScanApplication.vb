Imports mdobler.XPCommonControls
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports TwainLib
Imports GdiPlusLib
Imports System.IO
Imports System.IntPtr


Public Class frmScanApplication
    Inherits System.Windows.Forms.Form

    Implements IMessageFilter

    Dim clData As IntPtr
    Dim clTHIA As Bitmap.GetThumbnailImageAbort
    Dim boolChecked As Boolean
    Dim imgPath As String = ""
    Const pbMaHeight As Int16 = 640
    Const pbMaWidth As Int16 = 465

    Dim strImagePath As String = (Windows.Forms.Application.StartupPath.ToString & "\Images\")
    Dim strTempImagePath As String = (Windows.Forms.Application.StartupPath.ToString & "\TEMP\")
    Dim AppKey As String

    Dim bmpptr As IntPtr
    Dim bmi As BITMAPINFOHEADER
    Dim bmprect As Rectangle
    Dim dibhand As IntPtr
    Dim pixptr As IntPtr
    Dim msgfilter As Boolean
    Dim tw As Twain
    'To keep track of the image number being acquired
    'Only used for demo purposes
    Dim picnumber As Integer = 0

    'public variables for the form
    Public IDEMP As String
    Public pathSaveFile As String

    <DllImport("kernel32.dll", EntryPoint:="GlobalLock", ExactSpelling:=True)> _
    Friend Shared Function GlobalLock(ByVal handle As IntPtr) As IntPtr
    End Function

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        tw = New Twain
        ' Reading Handle here creates the window handle that TWAIN needs.
        tw.Init(Handle)

        'Add any initialization after the InitializeComponent() call


    End Sub

    'Get the information about the image
    Protected Function GetPixelInfo(ByVal bmpptr As IntPtr) As IntPtr

        bmi = New BITMAPINFOHEADER()
        Runtime.InteropServices.Marshal.PtrToStructure(bmpptr, bmi)

        bmprect.X = 0
        bmprect.Y = 0

        bmprect.Width = bmi.biWidth
        bmprect.Height = bmi.biHeight

        If bmi.biSizeImage = 0 Then
            ' Each row is padded to a 4-byte boundary; width 101 at 24 bits gives ((2424 + 31) And
            ' Not 31) >> 3 = 304 bytes per row, times the height.
            bmi.biSizeImage = ((((bmi.biWidth * bmi.biBitCount) _
                + 31) And (Not 31)) >> 3) * bmi.biHeight
        End If

        Dim p As Integer
        p = bmi.biClrUsed

        ' Images of 8 bits or less with biClrUsed 0 carry a full palette of 2^biBitCount entries,
        ' so 256 for 8-bit.
        If p = 0 AndAlso bmi.biBitCount <= 8 Then
            p = 1 << bmi.biBitCount
        End If
        ' Palette entries are 4 bytes each, and the pixels follow the header and palette; for
        ' 8-bit with biSize 40 that is 256*4 + 40 = 1064 bytes past bmpptr.
        p = (p * 4) + bmi.biSize + CInt(bmpptr.ToInt32())
        GetPixelInfo = New IntPtr(p)

    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage

        'Let the TWAIN class handle the message
        'if its a TWAIN message then it will take care of it
        'if it isn't, then it will just ignore it
        Dim tr As TwainCommand = tw.PassMessage(m)

        'Use the TWAIN class return value to process the event
        'No return value means that the message was ignored
        If (tr = TwainCommand.Not) Then
            ' Returning False lets non-TWAIN messages go on to normal dispatch.
            PreFilterMessage = False
            Return False
        End If

        PreFilterMessage = True
        Select Case tr
            Case TwainCommand.Null, TwainCommand.CloseRequest
                EndingScan()
                tw.CloseSrc()
                Exit Function

            Case TwainCommand.CloseOk
                EndingScan()
                tw.CloseSrc()
                Exit Function

            Case TwainCommand.DeviceEvent
                Exit Function

            Case TwainCommand.TransferReady

                Dim pics As ArrayList = tw.TransferPictures
                EndingScan()
                tw.CloseSrc()

                'This is just to display how many images are acquired
                'usually one unless the source application sends multiple
                picnumber += 1

                Dim cnt As Integer
                Dim z As IntPtr
                For cnt = 0 To pics.Count - 1
                    z = pics(cnt)
                    ShowMe(z)
                Next cnt

                ' Every transfer gets a new key, so each scan goes to a new temp file name rather
                ' than one still shown in the picture box.
                GetId(AppKey)
                Dim file As Object = strTempImagePath & AppKey & ".Jpg"
                ' Only one file is written per transfer, from the form-level bmpptr and pixptr,
                ' however many pictures the loop handled.
                Gdip.SaveDIBAs(file, bmpptr, pixptr)
                SetImageInPB()

        End Select

        ' TWAIN messages are consumed here so the form never processes them.
        PreFilterMessage = True
        Return True
    End Function

    ''' <summary>Takes a transferred picture's DIB: the header and pixel pointers that SaveDIBAs writes from.</summary>
    Private Sub ShowMe(ByVal dib As IntPtr)
        dibhand = dib
        bmpptr = GlobalLock(dibhand)
        pixptr = GetPixelInfo(bmpptr)
    End Sub

    Private Sub EndingScan()
        'Stop redirecting all the windows messages to 
        'PreFilterMessage
        'if the message filter is active
        If (msgfilter) Then
            ' Only removes the filter while it is active, so repeated close messages do no harm.
            Application.RemoveMessageFilter(Me)
            msgfilter = False
            'this is only for the demo app
            Me.Enabled = True
            Me.Activate()
        End If
    End Sub

    Private Sub SetImageInPB()
        Try


            Dim fl As New IO.FileStream(strTempImagePath + AppKey & ".Jpg", IO.FileMode.Open, IO.FileAccess.ReadWrite)
            Dim fsImg As Image = Image.FromStream(fl, True)
            pbMA.Image = New Bitmap(fsImg)
            fsImg.Dispose()

            fl.Close()
            fl = Nothing
            pbMA.Invalidate()
        Catch ex As Exception
            MsgBox("The scanned image could not be loaded: " & ex.Message, MsgBoxStyle.Critical, "dordadex")
        End Try
    End Sub

    Private Function GetImageFromStream(ByVal ImagePath As String) As Image
        Try
            Dim fl As New IO.FileStream(ImagePath, IO.FileMode.Open, IO.FileAccess.ReadWrite)
            Dim tmpImg As Image
            tmpImg = Image.FromStream(fl, True)
            fl.Close()
            fl = Nothing
            Return tmpImg
        Catch ex As Exception

        End Try
    End Function

    Private Sub GetId(ByRef MealAppKey As String)
        ' Keeps the first five hex digits of the GUID string, such as "3f2a9".
        MealAppKey = System.Guid.NewGuid.ToString().Substring(0, 5)


    End Sub

    Private Sub DeleteTempFiles(ByVal strTempPath As String)
        Try
            Dim aString As String
            ' Deletes every file in TEMP, not only this form's scans.
            For Each aString In Directory.GetFiles(strTempPath)
                File.Delete(aString)

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmScanMealApplication_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        DeleteTempFiles(strTempImagePath)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        tw.Select()
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Try
            ' AppKey stays empty until a transfer completes, so an empty key means nothing was
            ' scanned and the form closes.
            If Not String.IsNullOrEmpty(AppKey) Then
                If Not pbMA.Image Is Nothing Then
                    ' IDEMP must be set by the caller before this button is used.
                    Dim FileSavePath As String = strImagePath + IDEMP + ".JPG"

                    imgPath = strTempImagePath & AppKey + ".Jpg"
                    ' If the user answers No, nothing is copied, but the temp files are still
                    ' deleted and the form still closes.
                    If File.Exists(FileSavePath) Then

                        If MsgBox("There is an existing image with this id, do you want to proceed and replace this Image?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            File.Copy(imgPath, FileSavePath, True)
                            lblStatus.Text = "Image Saved Successfully"
                            ' pathSaveFile is set only when a copy has actually happened.
                            pathSaveFile = FileSavePath
                        End If
                    Else
                        File.Copy(imgPath, FileSavePath, True)
                        lblStatus.Text = "Image Saved Successfully"
                        pathSaveFile = FileSavePath

                    End If
                Else
                    ' Returns without closing so the user can still scan.
                    MsgBox("Please Acquire an Image and then try to save.", MsgBoxStyle.Critical, "dordadex")
                    Exit Sub
                End If
            Else
                MsgBox("Application Id not found. Image not saved.", MsgBoxStyle.Critical, "dordadex")
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Image not saved properly, Please try again.", MsgBoxStyle.Critical, "dordadex")
            Exit Sub
        End Try
        ' Reached after a save, a declined replace or a failed copy.
        DeleteTempFiles(strTempImagePath)
        Me.Dispose()
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcquire.Click

        ' Blocks a second acquire while the filter from the first is still installed.
        If Not msgfilter Then
            If Not pbMA.Image Is Nothing Then
                Dim oldImg As Image = pbMA.Image
                pbMA.Image = Nothing
                oldImg.Dispose()
                pbMA.Refresh()
            End If

            lblStatus.Text() = ""
            'this is just to keep the demo simple, this disabled the
            'main form, otherwise someone could request two acquires
            'at once while the first acquire was active
            Me.Enabled = False

            'signal that the windows message filter is active
            msgfilter = True

            'Limit the windows messages
            'that get to the PreFilterMessage function
            Application.AddMessageFilter(Me)
            tw.Acquire()

        End If

    End Sub

    Private Sub frmScanMealApplication_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Field order and sizes must match the native 40-byte header, because PtrToStructure copies it
    ''' field by field.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Class BITMAPINFOHEADER
        Public biSize As Integer
        Public biWidth As Integer
        Public biHeight As Integer
        Public biPlanes As Short
        Public biBitCount As Short
        Public biCompression As Integer
        Public biSizeImage As Integer
        Public biXPelsPerMeter As Integer
        Public biYPelsPerMeter As Integer
        Public biClrUsed As Integer
        Public biClrImportant As Integer
    End Class

End Class
