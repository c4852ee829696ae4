''' <summary>
''' Shows the program's pop-up prompts and notices through MessageBox and wraps them in a
''' designer-compatible Component. Each member chooses English or non-English text by whether the
''' shared LangRe value equals "E". Yes/No confirmation functions return True only when the user
''' presses Yes, so callers can make an action depend on the answer. OK-only notices either return
''' nothing or return a fixed False. Some prompts insert shared values (sql, sqlnone, sqlStr) that
''' the caller must set first. msgChkplann, msgcopy and msgcopynext write to the shared values
''' sqlStr and ycopytr for later code to read, and the class keeps no other state besides its
''' designer container.
''' </summary>
Public Class msgBoxNew
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' Constructor used when the component is placed on a designer surface. It first runs the
    ''' parameterless constructor so the internal container exists, then registers this instance
    ''' with the caller's container so it is disposed along with it. A Nothing argument makes
    ''' Container.Add throw a NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' MyClass.New calls this class's own parameterless constructor, which guarantees that
        ' InitializeComponent has run before the instance is added to the outer container.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' Parameterless constructor used when the component is created in code. Only the base
    ''' Component and the empty internal container are set up, because every prompt reads LangRe at
    ''' call time.
    ''' </summary>
    Public Sub New()
        ' The base Component must be constructed before InitializeComponent assigns the components
        ' field.
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose (disposing True). During
        ' finalization other managed objects may already be gone, so they are left alone.
        If disposing Then
            ' components stays Nothing if disposal happens before InitializeComponent has run, and
            ' calling Dispose on it would then fail.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on every path, so Component still removes itself from its container
        ' and raises its Disposed event.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' Confirms a transfer of course data. The result is exactly the comparison of the dialog
    ''' result with DialogResult.Yes, so pressing No gives False and the caller should skip the
    ''' transfer.
    ''' </summary>
    Public Function msgChkTranpaterncourse() As Boolean
        Dim ans As Boolean

        ' Only the exact value "E" selects English text. Any other value, including Nothing, falls
        ' through to the non-English branch, and every method in this class follows this same
        ' rule.
        If LangRe = "E" Then
            ' Comparing the returned DialogResult with DialogResult.Yes collapses the two-button
            ' answer into a Boolean before the If, so the branches below only repeat ans.
            ans = MessageBox.Show("Do you want  to Tranfer data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ' The non-English branch uses the same Yes/No buttons and icon, so the caller handles
            ' the Boolean the same way whichever language is active.
            ans = MessageBox.Show("ต้องการโอนข้อมูลหลักสูตรการอบรมนี้ไปยังหมวดและหัวข้อมูลที่ต้องการหรือไม่?", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation whose English and non-English texts are separate literals. The caller
    ''' receives only the Boolean, so its handling does not depend on which text was shown.
    ''' </summary>
    Public Function msgChkout() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Approve data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการยกเลิกการโอนหรือไม่?    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation whose English text includes the current contents of the shared sql
    ''' value, so the caller should load sql with the item being confirmed before calling.
    ''' </summary>
    Public Function msgCnamegroup() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ' String concatenation turns a Nothing sql into an empty string, so no exception
            ' occurs. For example, sql = "A01" produces a message ending in "Data = A01".
            ans = MessageBox.Show("Do you want  to Approve data ? Data = " & sql & "", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ' This branch ignores sql, so the shared value affects only the English message.
            ans = MessageBox.Show("ต้องการยกเลิกการโอนหรือไม่?", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation that returns True for Yes. The caller decides what each answer selects,
    ''' and this method only reports which button was pressed.
    ''' </summary>
    Public Function msgChkoutbud() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Approve data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("คำนวนแบบเฉพาะคนที่เข้าอบรมเท่านั้น หรือไม่ ปล.ถ้าไม่คือจะคำนวนทุกคนที่มีรายชื่อในหลักสูตร?    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation returning True for Yes. The English and non-English branches each carry
    ''' their own fixed text.
    ''' </summary>
    Public Function msgChktranfertr() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Approve data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("มีข้อมูลอยู่แล้วต้องการโอนหรือไม่?    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation that follows the same pattern as the ones above. No shared values are
    ''' read apart from LangRe.
    ''' </summary>
    Public Function msgChkcomst2() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Approve data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการยืนยันและเครียร์ข้อมูลการส่งพรบ. กรมพัฒฯ  หรือไม่  ?    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation whose English branch asks about deleting data. The caller acts on the
    ''' returned Boolean only.
    ''' </summary>
    Public Function msgChkgrade() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการดำเนินการต่อ หรือไม่  ?    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation whose non-English text embeds the shared sqlnone value, which the caller
    ''' sets beforehand. The English branch shows fixed text and does not read sqlnone.
    ''' </summary>
    Public Function msgChkaddweb() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ' sqlnone is concatenated into the middle of the message. A Nothing value becomes an
            ' empty string, and for example "12" appears between the surrounding words exactly as
            ' given.
            ans = MessageBox.Show("พนักงานที่ได้รับการอนุมัติให้อบรม  " & sqlnone & " คน    ต้องการกำหนดพนักงานหรือไม่    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Same shape as msgChkaddweb: sqlnone is inserted into the non-English text only, and the
    ''' result is True only for Yes.
    ''' </summary>
    Public Function msgChkaddpatbang() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("พนักงานมีการกำหนดอบรม  " & sqlnone & " หลักสูตร    ถ้าตกลงเปลี่ยน !!!ข้อมูลที่กำหนดจะถูกลบไป    ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation whose non-English message is built from sqlnone, with a single trailing
    ''' space after it.
    ''' </summary>
    Public Function msgChkaddpat() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else

            ans = MessageBox.Show("พนักงานเคยอบรม  " & sqlnone & " ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No confirmation that again places sqlnone inside the non-English text only. The caller
    ''' must set sqlnone before the call for the number to appear.
    ''' </summary>
    Public Function msgChkaddpersonold() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการใส่จำนวนพนักงานเคยอบรม " & sqlnone & " คน ในหลักสูตรครั้งก่อน ลงในหลักสูตรใหม่หรือไม่ ?  ", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Standard confirmation before deleting a record. Callers should delete only when this returns
    ''' True.
    ''' </summary>
    Public Function msgChkDelete() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Delete data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการลบข้อมูลเรคคอร์ดนี้ ใช่หรือไม่?", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' In the non-English branch the message text is whatever the caller stored in sqlStr, so
    ''' sqlStr must hold the question before the call. After either answer sqlStr is overwritten
    ''' with a fixed string, so reading it again will not return the question. The English branch
    ''' leaves sqlStr unchanged.
    ''' </summary>
    Public Function msgChkplann() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  to Clear data ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ' Wrapping sqlStr between empty strings converts a Nothing value into an empty message
            ' instead of passing Nothing to MessageBox.Show.
            ans = MessageBox.Show("" & sqlStr & "", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                ' Both answers write the same value to sqlStr, so the Boolean return is the only
                ' way a caller can tell Yes from No.
                sqlStr = "msgChkplann = True"
                Return True
            Else
                sqlStr = "msgChkplann = True"
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' OK-only notice shown after a copy finishes. It returns nothing and changes no shared value.
    ''' </summary>
    Public Sub msgcopycomplele()
        If LangRe = "E" Then
            MessageBox.Show("Copy Complete!!!", "Working")

        Else
            MessageBox.Show("คัดลอกพนักงาน เรียบร้อย!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Yes/No question about copying employees. It sets the shared ycopytr flag to "Y" for Yes and
    ''' "N" for No in both languages, mirroring the return value so code that runs later can check
    ''' the flag instead of keeping the result.
    ''' </summary>
    Public Function msgcopy() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want to Copy Employee ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                ycopytr = "Y"
                Return True
            Else
                ycopytr = "N"
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการคัดลอกพนักงานในกลุ่มนี้หรือไม่", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then

                ycopytr = "Y"
                Return True
            Else

                ycopytr = "N"
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Asks whether to continue with the next employee. It sets ycopytr the opposite way to
    ''' msgcopy: Yes stores "N" and No stores "Y". For example, answering Yes to msgcopy and then
    ''' Yes here leaves ycopytr at "N" while the function returns True.
    ''' </summary>
    Public Function msgcopynext() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want to Copy Employee next ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                ycopytr = "N"
                Return True
            Else
                ycopytr = "Y"
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการคัดลอกพนักงานคนถัดไปในกลุ่มนี้หรือไม่", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then

                ycopytr = "N"
                Return True
            Else

                ycopytr = "Y"
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No question about using the automatic process. It returns True for Yes and touches no
    ''' shared values.
    ''' </summary>
    Public Function msgagain() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  Automatic System ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการใช้ระบบอัตโนมัติ ใช่หรือไม่?", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Same English prompt as msgagain, but the non-English branch builds a longer multi-line
    ''' explanation before asking.
    ''' </summary>
    Public Function msgagainLo() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  Automatic System ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            Dim myText As String

            ' Chr(13) inserts carriage returns, so the text is shown as several lines inside the
            ' box.
            myText = "คุณต้องการให้ระบบเพิ่มพนักงานที่เข้าใหม่ ลงในหลักสูตรที่มีการกำหนด" & Chr(13) & "แนวทางการฝึกอบรม(Trainingneed) เฉพาะพนักงานที่มีการเลือกจากเมนู  " & Chr(13) & "(กำหนดหัวข้อการฝึกอบรม สำหรับพนักงานเข้าใหม่ -->  ให้ระบบเพิ่มพนักงาน  ลงในแนวทางการฝึกอบรม(Trainingneed) โดยอัตโนมัติ)" & Chr(13) & "  ใช่หรือไม่?    "
            ' The second part is appended to myText after a blank spacer line, so the notes appear
            ' below the question.
            myText = myText & Chr(13) & "    " & Chr(13) & "* เฉพาะหลักสูตรที่กำลังจัดฝึกอบรมอยู่ในปัจจุบัน " & Chr(13) & "** ถ้าไม่ต้องการให้ระบบขึ้นเตือนให้ไปเอารายชื่อพนักงานที่ถูกเลือกไว้ออก "

            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter returns
            ' False in this branch. The English branch keeps Yes as the default.
            ans = MessageBox.Show(myText, "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No question for the automatic process. The non-English branch uses a stronger warning
    ''' style.
    ''' </summary>
    Public Function msgagainlast() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want  Automatic System ?", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ' The non-English branch uses the Hand (stop) icon and makes No the default button, so
            ' pressing Enter declines. The English branch uses the Question icon with Yes as the
            ' default.
            ans = MessageBox.Show("คำเตือน!!! ข้อมูลเกี่ยวกับการอนุมัติหลักสูตรของแต่ละคนจะถูกใส่ลงไปในหลักสูตรนั้นๆทันที " & Chr(13) & " ต้องการเช่นนั้นหรือไม่", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button2) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Shows a prompt asking the user to fill in the control named by CtrlName, then always returns
    ''' False. A validation routine can therefore both warn the user and fail with a single Return
    ''' of this call.
    ''' </summary>
    Public Function msgChkData(ByVal CtrlName As String) As Boolean
        If LangRe = "E" Then
            ' CtrlName is appended with no separator, so the caller supplies any leading space.
            ' For example, " Name" yields the prefix followed by " Name".
            MessageBox.Show("Plese" & CtrlName, "Working")
            Return False
        Else
            MessageBox.Show("กรุณาป้อน" & CtrlName, "ผลการทำงาน")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Notice for a missing identity card number. Like msgChkData it always returns False, so it
    ''' can be used directly as a failing validation result.
    ''' </summary>
    Public Function msgChkIdentID() As Boolean
        If LangRe = "E" Then
            MessageBox.Show("Please input ID Card!!.", "Working")
            Return False
        Else
            MessageBox.Show("กรุณาป้อนเลขที่บัตรประชาชน", "ผลการทำงาน")
            Return False
        End If
    End Function

    ''' <summary>
    ''' OK-only notice asking the user to set the training round number. It has no return value.
    ''' </summary>
    Public Sub msgNumberComment()
        If LangRe = "E" Then
            MessageBox.Show("Assign ThisTime!!!", "Working")
        Else
            MessageBox.Show("กำหนดครั้งที่อบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking the user to choose a sex value.
    ''' </summary>
    Public Sub msgSexComment()
        If LangRe = "E" Then
            MessageBox.Show("Please select sex!!!", "Working")
        Else
            MessageBox.Show("กรุรากำหนดเพศ!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice reporting that the automatic planning step has finished.
    ''' </summary>
    Public Sub msgautoplan()
        If LangRe = "E" Then
            MessageBox.Show("AutomaticSystem Complete!!!", "Working")
        Else
            MessageBox.Show("ระบบตารางฝึกตามตำแหน่งอัตโนมัติเรียบร้อย!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice telling the user to set a data range before continuing.
    ''' </summary>
    Public Sub msgcmblimit()
        If LangRe = "E" Then
            MessageBox.Show("Get PeakValue!!!", "Working")
        Else
            MessageBox.Show("กำหนดขอบเขตของข้อมูลก่อน!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the training month. This and the following subs differ only in
    ''' their text.
    ''' </summary>
    Public Sub msgmount()
        If LangRe = "E" Then
            MessageBox.Show("Assing Month!!!", "Working")
        Else
            MessageBox.Show("กำหนดเดือนการอบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the year.
    ''' </summary>
    Public Sub msgyear()
        If LangRe = "E" Then
            MessageBox.Show("Assign Year!!!", "Working")
        Else
            MessageBox.Show("กำหนดปีการอบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the plan number.
    ''' </summary>
    Public Sub msgplan()
        If LangRe = "E" Then
            MessageBox.Show("Assign Plan No.!!!", "Working")
        Else
            MessageBox.Show("กำหนดครั้งที่ของแผน!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the budget.
    ''' </summary>
    Public Sub msgbudget()
        If LangRe = "E" Then
            MessageBox.Show("Assign Budget!!!", "Working")
        Else
            MessageBox.Show("กำหนดค่าใช่จ่ายการอบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the category.
    ''' </summary>
    Public Sub msggroup()
        If LangRe = "E" Then
            MessageBox.Show("Assign Category!!!", "Working")
        Else
            MessageBox.Show("กำหนดหมวดการอบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the training type.
    ''' </summary>
    Public Sub msgtype()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Type of Training!!!", "Working")
        Else
            MessageBox.Show("กำหนดประเภทการอบรม!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown after a successful save. Its counterpart msgSaveUnComplete reports a failed save.
    ''' </summary>
    Public Sub msgSaveComplete()
        If LangRe = "E" Then
            MessageBox.Show("Save Complete", "Working")
        Else
            MessageBox.Show("บันทึกเรียบร้อย", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown after staff data has been transferred. msgTransUnComplete reports the failure case.
    ''' </summary>
    Public Sub msgTransComplete()
        If LangRe = "E" Then
            MessageBox.Show("Transfer complete", "Working")
        Else
            MessageBox.Show("โอนข้อมูลพนักงานเรียบร้อย", "ผลการทำงาน")
        End If
    End Sub

    Private Sub msgsalary()
        If LangRe = "E" Then
            MessageBox.Show("Please input salary!", "Working")
        Else
            MessageBox.Show("กำหนดเงินเดือนที่ต้องการ", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the position number.
    ''' </summary>
    Public Sub msgPositionChk()
        If LangRe = "E" Then
            MessageBox.Show("Please input number Position", "Working")
        Else
            MessageBox.Show("กำหนด ลำดับ,ตำแหน่งที่ต้องการ", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when a login fails. The same text is used whether the user name or the password was
    ''' wrong.
    ''' </summary>
    Public Sub msgUserNotFound()
        If LangRe = "E" Then
            MessageBox.Show("UserName & Password  incorrect!!!", "Working")
        Else
            MessageBox.Show("UserName & Password ไม่ถูกต้อง!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when an applicant number already exists.
    ''' </summary>
    Public Sub msgapp()
        If LangRe = "E" Then
            MessageBox.Show("Applicant  is being by another!!!", "Working")
        Else
            MessageBox.Show("เลขที่ผู้สมัคร ซ้ำ!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for a date.
    ''' </summary>
    Public Sub msgDateuu()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Date!!!", "Working")
        Else
            MessageBox.Show("กรุณากำหนดวันที่!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice whose English text asks for a time.
    ''' </summary>
    Public Sub msgtiteuu()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Time!!!", "Working")
        Else
            MessageBox.Show("กรุณากำหนดวันที่!!!", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when a record cannot be deleted because other data refers to it.
    ''' </summary>
    Public Sub msgDataUse()
        If LangRe = "E" Then
            MessageBox.Show("Data is being by another dont't delete.!!! ", "Working")
        Else
            MessageBox.Show("ข้อมูลนี้ถูกใช้อยู่ ไม่สามารถลบได้", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Tells the user to search for an applicant first.
    ''' </summary>
    Public Sub msgfindago()
        If LangRe = "E" Then
            MessageBox.Show("Please search applicant.", "Working")
        Else
            MessageBox.Show("ค้นหาผ้สมัครก่อน", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when a save fails.
    ''' </summary>
    Public Sub msgSaveUnComplete()
        If LangRe = "E" Then
            MessageBox.Show("Can'T Save", "Working")
        Else
            MessageBox.Show("ไม่สามารถบันทึกได้", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when a staff transfer fails.
    ''' </summary>
    Public Sub msgTransUnComplete()
        If LangRe = "E" Then
            MessageBox.Show("Don't transfer staff.!!!", "Working")
        Else
            MessageBox.Show("ไม่สามารถโอนข้อมูลพนักงานได้", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when required input is incomplete.
    ''' </summary>
    Public Sub msgDataUnComplete()
        If LangRe = "E" Then
            MessageBox.Show("Please input data.", "Working")
        Else
            MessageBox.Show("กรุณาป้อนข้อมูลให้ครบ", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Yes/No question about entering an identity card number. It uses "Working" as the caption
    ''' instead of "Condition", and returns True for Yes.
    ''' </summary>
    Public Function msgID_card() As Boolean
        Dim ans As Boolean

        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want ID Card ?", "Working", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการกำหนดเลขที่บัตรประชาชนหรือไม่", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' OK-only notice asking for the applicant's name.
    ''' </summary>
    Public Sub msgchkName()
        If LangRe = "E" Then
            MessageBox.Show("Please input name applicant", "Working")
        Else
            MessageBox.Show("กำหนดชื่อผู้สมัคร", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Notice for a missing employee ID. It always returns False, like msgChkIdentID.
    ''' </summary>
    Public Function msgChkPersonCode() As Boolean
        If LangRe = "E" Then
            MessageBox.Show("Please input Id employee", "Working")
            Return False
        Else
            MessageBox.Show("กรุณาป้อนรหัสพนักงาน", "ผลการทำงาน")
            Return False
        End If
    End Function

    ''' <summary>
    ''' OK-only notice asking the user to choose a training topic.
    ''' </summary>
    Public Sub msgcourse()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Content!", "ผลการทำงาน")
        Else
            MessageBox.Show("กรุณาเลือก หัวข้อการอบรม", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking the user to choose a training category.
    ''' </summary>
    Public Sub msgchkstatusdoc()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Category !", "Working")
        Else
            MessageBox.Show("กรุณาเลือก หมวดการอบรม", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for an applicant number.
    ''' </summary>
    Public Sub msgappno()
        If LangRe = "E" Then
            MessageBox.Show("Pleasr input applicant.", "Working")
        Else
            MessageBox.Show("กำหนดเลขที่ผู้สมัคร", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' OK-only notice asking for the course name.
    ''' </summary>
    Public Sub msgchkpaternname()
        If LangRe = "E" Then
            MessageBox.Show("Please Get Course Name", "Working")
        Else
            MessageBox.Show("กำหนดชื่อหลักสูตรการอบรม", "ผลการทำงาน")
        End If
    End Sub

    Public Sub msgQuestionDel()
        If LangRe = "E" Then
            MessageBox.Show("Do you want delete record ?", "Condition")
        Else
            MessageBox.Show("ต้องการลบเรคคอร์ดนี้ ใช่ หรือ ไม่ ?", "ยืนยัน")
        End If
    End Sub

    ''' <summary>
    ''' Reports that a search found nothing and always returns False, so a lookup routine can return
    ''' this call directly.
    ''' </summary>
    Public Function msgSearchNotFound() As Boolean
        If LangRe = "E" Then
            MessageBox.Show("Don't have data!!.", "Working")
            Return False
        Else
            MessageBox.Show("ไม่พบข้อมูล", "ผลการทำงาน")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Asks whether to set a full score. The prompt says that declining means a full score of 100,
    ''' but this method only reports the answer, so the caller must apply 100 itself when False is
    ''' returned.
    ''' </summary>
    Public Function msgpoint() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want points, No points = 100!!", "Working", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องกำหนดคะแนนเต็มหรือไม่ ถ้าไม่คะแนนเต็มจะ = 100!!", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Yes/No confirmation before moving or transferring the current record. It returns True for
    ''' Yes.
    ''' </summary>
    Public Function msgjumprow() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Do you want transfer record?", "Working", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("ต้องการเลื่อนข้อมูลเรคคอร์ดนี้ ใช่หรือไม่?", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Warning that training hours are below 6, shown as a Yes/No question so the user can continue
    ''' anyway. The threshold exists only in the text, and the caller does the comparison.
    ''' </summary>
    Public Function msgNotSethour() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Hour is less 6", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("จำนวนชั่วโมงอบรมน้อยกว่า 6 ชั่วโมง", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Same pattern as msgNotSethour with 18 hours in the text. The caller checks the hours and
    ''' calls this only when they fall short.
    ''' </summary>
    Public Function msgNotSethour18() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Hour is less 18", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("จำนวนชั่วโมงอบรมน้อยกว่า 18 ชั่วโมง", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Yes/No warning that the employee count is above 50. As with the hour warnings, the caller
    ''' performs the count check and this returns True to proceed.
    ''' </summary>
    Public Function msgNotSethour50() As Boolean
        Dim ans As Boolean
        If LangRe = "E" Then
            ans = MessageBox.Show("Employee is More Then 50", "Condition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        Else
            ans = MessageBox.Show("จำนวนพนักงานมากกว่า 50 คน ", "ผลการทำงาน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If ans = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Shown after a successful delete.
    ''' </summary>
    Public Sub msgDeleteComplete()
        If LangRe = "E" Then
            MessageBox.Show("Delete Complete", "Working")
        Else
            MessageBox.Show("ลบข้อมูลเรียบร้อย", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when a delete cannot be performed.
    ''' </summary>
    Public Sub msgDoNotDelete()
        If LangRe = "E" Then
            MessageBox.Show("Can't Delete", "Working")
        Else
            MessageBox.Show("ไม่สามารถลบได้", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Asks the user to choose an employee first.
    ''' </summary>
    Public Sub msgNotPersonCode()
        If LangRe = "E" Then
            MessageBox.Show("Please input employee", "Working")
        Else
            MessageBox.Show("กรุณาระบุพนักงานก่อน", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when an identity card number already exists.
    ''' </summary>
    Public Sub msgDuplicateIdentityID()
        If LangRe = "E" Then
            MessageBox.Show("Id Card  is  being  by  another.!!", "Working")
        Else
            MessageBox.Show("รหัสบัตรประชาชนซ้ำ", "ผลการทำงาน")
        End If
    End Sub

    ''' <summary>
    ''' Shown when an employee ID already exists.
    ''' </summary>
    Public Sub msgDuplicatePersonCode()
        If LangRe = "E" Then
            MessageBox.Show("Id employee  is  being  by  another.!!", "Working")
        Else
            MessageBox.Show("รหัสพนักงานซ้ำ", "ผลการทำงาน")
        End If
    End Sub

End Class
