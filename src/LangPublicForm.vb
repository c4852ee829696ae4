''' <summary>
''' Translates interface text to English in two separate ways that share no state. SetValues loads
''' the PNM_Label rows whose Form is 'Public' into the DataSet table "LabelE". It then uses
''' CheckValue to read the English text for two label codes into EmpCode and EmpInfor. SetArr fills
''' the arr Hashtable with Thai-script captions as keys and English captions as values, and GetText
''' looks a caption up there, returning the caption unchanged when no entry exists. SetValues must
''' run before CheckValue, and SetArr before GetText; without SetArr, GetText returns every input
''' exactly as given.
''' </summary>
Public Class LangPublicForm
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    ''' <summary>
    ''' Runs the parameterless constructor first so the field initializers and InitializeComponent
    ''' complete, then registers this instance with the given container so that disposing the
    ''' container also disposes it. Container must not be Nothing, or the Add call throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Delegating here means this path does its setup through the same constructor as plain
        ' construction: arr, da_Lang and ds_Lang are created and InitializeComponent runs, once
        ' per instance.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' Field initializers run right after MyBase.New, so arr is already an empty Hashtable and
    ''' da_Lang and ds_Lang already exist before InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's child components are released only on an explicit Dispose (disposing =
        ' True); on the finalizer path managed objects are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Component.Dispose still runs in both cases; it removes the component from its
        ' site's container and raises the Disposed event.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

    ''' <summary>
    ''' Caption table filled by SetArr and read by GetText. String keys match only on exact,
    ''' case-sensitive equality, so every inner character and space must agree. Being Public,
    ''' callers can also read or add entries directly.
    ''' </summary>
    Public arr As New Hashtable
    ''' <summary>
    ''' English text for label code "EmpCode", set by SetValues; it stays Nothing until SetValues
    ''' has completed that lookup.
    ''' </summary>
    Public EmpCode As String
    ''' <summary>
    ''' English text for label code "EmpInfor", set by SetValues right after EmpCode, so it stays
    ''' Nothing if the EmpCode lookup throws.
    ''' </summary>
    Public EmpInfor As String
    ''' <summary>
    ''' Created once per instance at construction from adoConn and reused by every SetValues call to
    ''' fill ds_Lang.
    ''' </summary>
    Dim da_Lang As New Mydata(adoConn, "")
    ''' <summary>
    ''' Keeps the "LabelE" table between calls; CheckValue reads from it, so it has content only
    ''' after SetValues has filled it.
    ''' </summary>
    Dim ds_Lang As New DataSet
    ''' <summary>
    ''' Declared without a return type and never assigns one, so callers get Nothing back; its real
    ''' results are the reloaded "LabelE" table and the two public fields. Calling it again reloads
    ''' the rows, picking up label text changed in the database since the last call.
    ''' </summary>
    Function SetValues()
        Dim sSql, stmp As String
        ' Only rows for the 'Public' form are loaded, so CheckValue can resolve only label codes
        ' stored under that form.
        sSql = "select * from PNM_Label where Form='Public' Order by LabelCode"
        ' On the first call the "LabelE" table does not exist yet, Tables returns Nothing and
        ' Clear throws; the empty Catch swallows that so the first load goes ahead. On later calls
        ' the old rows are emptied, so the reload starts from an empty table.
        Try
            ds_Lang.Tables("LabelE").Clear()
        Catch ex As Exception

        End Try
        ' The table name "LabelE" passed here is the same name the Clear above and CheckValue use,
        ' so all three must be kept in step if it changes.
        da_Lang.GetDataset(ds_Lang, sSql, "LabelE")
        ' Each lookup throws if its code has no row under Form 'Public'. Because EmpCode is read
        ' first, a failure there leaves EmpInfor unset as well.
        EmpCode = CheckValue("EmpCode")
        EmpInfor = CheckValue("EmpInfor")
    End Function
    ''' <summary>
    ''' Returns the LabelE column of the first row in table "LabelE" whose LabelCode equals the
    ''' argument. It needs SetValues to have loaded the table; otherwise Tables("LabelE") is Nothing
    ''' and Select throws NullReferenceException. At least one row must also match, or drs(0) throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Function CheckValue(ByVal LabelCode As String) As String
        CheckValue = ""
        Dim drs() As DataRow
        ' The code is wrapped in single quotes as a string literal in the filter expression; for
        ' example "EmpCode" gives the filter LabelCode='EmpCode'. DataTable string comparisons
        ' ignore case unless CaseSensitive is set on the DataSet or table, so "empcode" would
        ' match the same row.
        drs = ds_Lang.Tables("LabelE").Select("LabelCode='" & LabelCode & "'")
        ' The field value is an Object converted to String on assignment; a DBNull in the LabelE
        ' column makes that conversion throw InvalidCastException.
        CheckValue = drs(0)("LabelE")
        Return CheckValue
    End Function
    ''' <summary>
    ''' Hashtable.Add throws ArgumentException when a key is already present, so every key below
    ''' must be distinct. Since arr is never cleared, a second SetArr call on the same instance
    ''' throws at the first entry. Several different keys map to the same English text, which Add
    ''' allows.
    ''' </summary>
    Public Sub SetArr()
        arr.Add("รวมค่าใช้จ่าย", "Total amount")
        arr.Add("จำนวนชม.", "Numb of hour")
        arr.Add("จำนวนชม.ที่ต้องอบรม", "Numb of training hour")
        arr.Add("พนักงาน", "Employee")
        arr.Add("วันที่", "Date")
        arr.Add("วันเริ่มงาน", "Start Date")
        arr.Add("วันที่บรรจุ", "Hire Date")
        arr.Add("หมายเหตุ", "Remark")
        arr.Add("โอน", "Tranfer")
        arr.Add("โอนรหัสพนักงานด้วย Text file", "Tranfer Text files")
        arr.Add("ตรวจสอบค่าใช้จ่ายและจำนวนชม", "Verlificate Budget")
        arr.Add("เอกสารส่วนบุคคล", "Individual Document")
        arr.Add("ประวัติการฝึกอบรม", "Training Record")
        arr.Add("สแกนนิ้วหลังอบรม", "Scan finger to End Training")
        arr.Add("คะแนนปฎิบัติ", "Point of Workshop")
        arr.Add("เข้าอบรมเรียบร้อย", "Finish")
        ' This key differs from the one above, so both entries exist side by side and both
        ' translate to "Finish".
        arr.Add("อบรมเรียบร้อย", "Finish")
        arr.Add("คะแนนปรนัย(ตัวเลือก)", "Point of Muti-Choice")
        arr.Add("เลือกช่วงวันที่อบรมหลักสูตร", "Select Date of Training course")
        arr.Add("Group พนักงาน", "Employee group")
        ' This key has two spaces between its first words and the next line's key has one, so they
        ' are separate entries. GetText trims only leading and trailing spaces, so inner spacing
        ' in the caller's text must match one of them exactly.
        arr.Add("Type of  Training", "Type of training")
        arr.Add("Type of Training", "Type of training")
        arr.Add("เกรด", "Grade")
        arr.Add("ยกเลิก", "Cancel")
        arr.Add("เกี่ยวกับโปรแกรม", "About the program")
        arr.Add("เอกสารหลักสูตร", "Document traning")
        arr.Add("เก็บปกติตามรุ่น", "Store of No. Course")
        arr.Add("เก็บรวมในหลักสูตร", "Store of Course")
        arr.Add("ชื่อ ไฟล์", "File Name")
        arr.Add("เลือกช่วงที่อบรมหลักสูตร", "Date Course")
        arr.Add("ชื่อเอกสาร", "Document Name")
        arr.Add("เครื่องมือ", "Tools")
        arr.Add("เงื่อนไข", "Criteria")
        arr.Add("เลือกพนักงาน *** กรณีที่พนักงานมีรายชื่อแต่ไม่เข้าร่วมการอบรมให้ใส่ชื่อไว้ที่ตารางซ้าย ***", "Choose Emp. *** Case not yet attended in Left Table  ")
        ' This key differs from the one at the Text-file transfer entry above by one character, so
        ' both spellings are stored and either one passed to GetText translates to the same
        ' English text.
        arr.Add("โอนรหัส่พนักงานด้วย Text file", "Tranfer Text files")
        arr.Add("เฉพาะพนักงานที่อยู่ในแผน", "Only employee in planned training")
        arr.Add("เดือน", "Month")
        arr.Add("เดือนแผน", "Month plan")
        arr.Add("เตือนผู้เข้าอบรมของแต่ละเดือน", "Alert for trainees' attendance in each month")
        arr.Add("เตือนผู้ที่ยังไม่ได้เข้าอบรมตามตาราง", "Alert for employees who have not yet attended the training course as scheduled")
        arr.Add("เตือนพนักงานที่อยู่ในแผนยังไม่ได้เข้าอบรมในหัวข้อและหลักสูตร", "Alert for employees in training plan but not yet attended any topics and courses ")
        arr.Add("เบอร์แฟกซ์", "Fax no.")
        arr.Add("เบอร์โทรศัพท์", "Tel no.")
        arr.Add("เป็น %", "is %")
        arr.Add("เพิ่ม", "Add")
        arr.Add("เพิ่มเติมพิเศษ", "Special add")
        arr.Add("เลือก", "Choose")
        arr.Add("เลือก Columns ที่ต้องการส่งออก", "Choose columns for Excel")
        arr.Add("คะแนนอัตนัย(ข้อเขียน)", "Subjectiv Point")
        arr.Add("คะแนนได้รวม", "score for training")
        arr.Add("คะแนนทดสอบก่อนอบรม", "Pretest Point")
        arr.Add("คะแนนทดสอบหลังอบรม", "Posttest Point")
        arr.Add("เลือกขอคำรับรอง พ.ร.บ.", "Choose for Act recommendation")
        arr.Add("เลือกพนักงาน", "Choose employee")
        arr.Add("เลือกพนักงานเข้าอบรม", "Choose employee for training")
        arr.Add("เลือกพนักงานที่ถูกประเมิน", "Choose evaluated employees")
        arr.Add("เวลาเริ่ม", "Time beginning")
        arr.Add("แก้ไข", "Edit")
        arr.Add("แบบคะแนน", "Scoring form")
        arr.Add("แบบตรวจสอบ(ทั้งหมดของพนักงาน)", "Verification form (all employees)")
        arr.Add("แบบประเมินเงินสมทบกองทุนพัฒนาฝีมือแรงงาน (สท.2)", "Assessable form for labor skill development contribution (Sor Tor.2)")
        arr.Add("แผนก", "Section")
        arr.Add("แฟกซ์", "Fax no.")
        arr.Add("แรก", "First")
        arr.Add("แสดงข้อมูลตารางการอบรมทั้งหมด", "Show all training schedules")
        arr.Add("โจทย์-คำตอบที่ใช้ประเมิน", "Q & A for assessment")
        arr.Add("กลุ่มข้อมูล", "Data group")
        arr.Add("ก่อน", "Previous")
        arr.Add("การเข้าอบรมพนักงาน(เฉพาะที่มีการประเมินการอบรม)", "Training attendance (evaluated only)")
        arr.Add("การตั้งค่า", "Setting")
        arr.Add("การประเมินเกรดอัตโนมัติ", "Autonomatic grading evaluation")
        arr.Add("กำหนดสิทธิ์ในเว็ป(เรื่องการขออนุมัติหลักสูตร)", "Set permissions for web(Approve training course)")
        arr.Add("ประเภทสิทธิ์ที่กำหนด", "Permission type")
        arr.Add("อัตโนมัติ", "Autonomatic")
        arr.Add("กำหนดประเมินหลังจบการอบรม(Web)", "Feed Back Training Evaluation(Web)")
        arr.Add("ระดับของรหัสกลุ่ม", "Level of Group")
        arr.Add("พนักงานทุกบริษัทอบรมร่วมกัน", "Employee all company join training ")
        arr.Add("ร่วมอบรม", "Join to train")
        arr.Add("ใช้หัวข้อการอบรมของทุกบริษัทฯร่วมกัน", "Use topic of  training all company join training ")
        arr.Add("ปรับเอง", "Manual")
        arr.Add("ใช้หัวข้อร่วมกัน", "Use topic join")
        arr.Add("ต่อไป >>", "Next >>")
        arr.Add("กำหนดแผน", "Set plan")
        arr.Add("กำหนดแผนการอบรม", "Set training plan")
        arr.Add("กำหนดการประเมินเกรดอัตโนมัติ ใช้ได้ 0% - 100%คีย์จากเกรดต่ำสุด", "Automatic grading evaluation by 0% - 100% ascending input")
        arr.Add("กำหนดตารางการฝึกอบรม", "Set training schedule")
        arr.Add("กำหนดผู้ประเมินการขอเข้าร่วมอบรมในหลักสูตร(Web)", "Set evaluaters to consider course participation requests (web)")
        arr.Add("กำหนดลำดับผู้ประเมิน", "Set ordering of evaluaters")
        arr.Add("กำหนดอัตราการประเมินการอบรม", "Set training evaluation rate")
        arr.Add("ขอบเขต", "Scope")
        arr.Add("ขอบเขตการทำงาน", "Scope of work")
        arr.Add("ข้อมูลการฝึกอบรม", "Training data")
        arr.Add("ข้อมูลวิทยากร", "Instructor information")
        arr.Add("คนที่", "No.")
        arr.Add("คนที่อบรมแบบกำหนดหลักสูตร", "Trainnees with defined couses")
        arr.Add("ค้นหา", "Search")
        arr.Add("ครั้งที่", "No.")
        arr.Add("คะแนน", "Score")
        arr.Add("คะแนนได้", "Score")
        arr.Add("คะแนนเต็ม Defult 100", "Maximum score default 100")
        arr.Add("คะแนนเต็ม", "Total score")
        arr.Add("คะแนนเต็มการอบรม", "Maximum score for training")
        arr.Add("คะแนนการอบรม", "score for training")
        arr.Add("คัดลอกกลุ่มพนักงาน", "Copy employee's group")
        arr.Add("ค่าใช้จ่าย", "Expense")
        arr.Add("งบประมาณแผนก", "Budget for section")
        arr.Add("งบประมาณฝ่าย", "Budget for department")
        arr.Add("งบประมาณระดับพนักงาน", "Budget for level employee")
        arr.Add("จัดฝึกการอบรมเรียบร้อย", "Completed training")
        arr.Add("จำนวนชั่วโมง", "No. of hours")
        arr.Add("จำนวนพนักงานที่ถูกประเมิน", "No. of employees being evaluated")
        arr.Add("ชนิดของการฝึก", "Type of training(2)")
        arr.Add("ชั่วโมง", "Hour")
        arr.Add("ชื่อ", "Name")
        arr.Add("ชื่อพนักงาน", "Employee name")
        arr.Add("ชื่อ(ไทย)", "Name (in Thai)")
        arr.Add("ชื่อ(อังกฤษ)", "Name (in English)")
        arr.Add("ชื่อวิทยากร", "Name of instructor")
        arr.Add("ชื่อหลักสูตร", "Course")
        arr.Add("ชุดประเมิน(ต้องใช้แล้วเท่านั้น)", "Evaluation form (used only)")
        arr.Add("ต่อ", "Next")
        arr.Add("ต้องการใส่รหัสพนักงาน", "Require to input employee code")
        arr.Add("ตั้งค่ากำหนดให้มีการใช้ Web Training", "Set up for using web training")
        arr.Add("ตั้งค่าระบบ", "Setting")
        arr.Add("ตั้งงบประมาณ", "Budget setting")
        arr.Add("ตามกลุ่มข้อมูล", "By data group")
        arr.Add("ตำแหน่ง", "Position")
        arr.Add("ถึง %", "to %")
        arr.Add("ถึง", "To")
        arr.Add("ถึงเวลา", "Time ending")
        arr.Add("เวลา", "Time")
        arr.Add("ถึงวันที่", "To")
        arr.Add("ทั้งหมด", "All")
        arr.Add("ที่อยู่", "Address")
        arr.Add("นามสกุล", "Surname")
        arr.Add("บันทึก", "Save")
        arr.Add("บันทึกข้อมูลที่เลือก", "Save BY Data")
        arr.Add("บันทึกรายชื่อพนักงานผ่านการอบรม", "Record list of trainees")
        arr.Add("บันทึกหัวข้อการอบรม", "Save training topics")
        arr.Add("บาท/คน/งบรวม", "Baht/person/total budget")
        arr.Add("บุคคลติดต่อ", "Contact person")
        arr.Add("ประเภทการฝึกอบรม", "Type of training(1)")
        arr.Add("ประเภทผู้ประเมิน", "Type of evaluator")
        arr.Add("ประวัติพนักงาน", "Employee record")
        arr.Add("ปี", "Year")
        arr.Add("ปีแผน", "Year plan")
        arr.Add("ผลการประเมิน", "Evaluation result")
        arr.Add("ผู้ตรวจสอบ", "Inspector")
        arr.Add("ผู้บันทึก/ผู้ดำเนินการฝึก", "Recorder /Trainer")
        arr.Add("ฝย/ฝป 1 (คำรับรองเกี่ยวกับหลักสูตรและค่าใช้จ่าย)", "For Yor/For Por 1 (Guarantee on course and expenses)")
        arr.Add("ฝย/ฝป 2-1 (รายละเอียดเกี่ยวกับหลักสูตรและค่าใช้จ่าย กรณีจัดเอง)", "For Yor/For Por 2-1 (Course detail and expenses for in-house training)")
        arr.Add("ฝย/ฝป 2-1 (รายละเอียดเกี่ยวกับหลักสูตรและค่าใช้จ่าย กรณีจัดฝึกที่อื่น)", "For Yor/For Por 2-1 (Course detail and expenses for external training)")
        arr.Add("ฝย/ฝป 3 (ใบลงทะเบียนการฝึกอบรม)", "For Yor/For Por 3 (Training registration form)")
        arr.Add("ฝ่าย", "Department")
        arr.Add("พนักงานเข้าใหม่", "New employees")
        arr.Add("พนักงานเข้าใหม่-กลุ่มข้อมูลหัวข้อการอบรม", "New employee- group data by training topics")
        arr.Add("พนักงานเข้าใหม่ที่ต้องการเข้าตามแนวทางการอบรม (แบบอนุมัติให้เข้าอบรมได้เลย)", "New employees requested for training along guideline (instant approval)")
        arr.Add("พนักงานเข้าใหม่ที่ต้องการเข้าตามแนวทางการอบรมแบบสถานะการผ่านการทดลองงานมาแล้ว", "New employees requested for training along the guideline with post-probation status")
        arr.Add("พนักงานเข้าใหม่ที่ต้องการกำหนดหลักสูตรแบบอิสระ", "New employees requested for independent training courses")
        arr.Add("พนักงานทั้งหมด", "All employee")
        arr.Add("พนักงานประเมินใน Web", "Employee evaluated via web")
        arr.Add("มองเห็นหลักสูตรนี้ในเข้าWeb", "Find the course throught  website")
        arr.Add("รหัส", "Code")
        arr.Add("รหัสหัวข้อ", "Topic code")
        arr.Add("ชื่อหัวข้อ", "Topic name")
        arr.Add("รหัสการอบรม", "Training code")
        arr.Add("รหัสพนักงาน", "Employee code")
        arr.Add("รหัสวิทยากร", "Instuctor code")
        arr.Add("รหัสหน่วยงาน", "Unit code")
        arr.Add("ภาพก่อนพิมพ์", "Preview")
        ' Several captions map to "Preview", so the reverse mapping from English back to a caption
        ' is not unique and cannot be rebuilt from this table.
        arr.Add("ดูรายงาน", "Preview")
        arr.Add("ดูก่อนพิมพ์", "Preview")
        arr.Add("ดูทั้งหมดและกรองคนได้", "Preview All Data and  filter ")
        arr.Add("รหัสหมวด", "Group code")
        arr.Add("ระดับพนักงาน", "Level of employee")
        arr.Add("ระบบการฝึกอบรมพนักงาน", "Employee training system")
        arr.Add("รายงาน", "Report")
        arr.Add("รายงานภาษา", "Report Language")
        arr.Add("รายงานเอกสารการเสนอหลักสูตรการอบรมผ่านเว็บ", "Report for recommended training courses via website")
        arr.Add("รายงานแนวทางการอบรม", "Report for training guideline")
        arr.Add("รายงานการเตือนการเข้าอบรมของพนักงานในแต่ละเดือน", "Alert report for employee's monthly training attendance")
        arr.Add("รายงานการตั้งค่า", "Setting report")
        arr.Add("รายงานการประเมินวิทยากร", "Report for instructor evaluation")
        arr.Add("รายงานกำหนดให้พนักงานยืนยันการเข้าอบรม", "Report for employees' training confirmation")
        arr.Add("รายงานงบประมาณ", "Budgeting report")
        arr.Add("รายงานตำแหน่งที่มีตารางฝึกอบรม", "Report positions having scheduled trainings")
        arr.Add("รายงานประวัติการเข้าอบรมของพนักงาน", "Employee's training record report")
        arr.Add("รายงานประวัติการฝึกอบรมรายคน(ที่มีการประเมินแล้ว)", "Report for individual training records (evaluated)")
        arr.Add("รายงานประวัติการฝึกอบรมรายคน(ที่ยังไม่มีการประเมิน)", "Report for individual training records (not evaluated)")
        arr.Add("รายงานพระราชบัญญัติส่งเสริมการพัฒนาฝีมือแรงงาน", "Report onn labor skill development Act")
        arr.Add("รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปี", "Report employee lists by annual training courses")
        arr.Add("รายงานรายชื่อพนักงานในหลักสูตรการอบรมประจำปีแบบตาราง", "Report employee lists for annual training courses in table format")
        arr.Add("รายงานวางแผนการอบรม", "Planned training report")
        arr.Add("รายงานส่วนเพิ่มเติมพิเศษ", "Additional report")
        arr.Add("รายงานหลักสูตรการอบรมแบบสรุปจำนวนพนักงาน", "Training course report in summary of employees' numbers")
        arr.Add("รายงานหลักสูตรการอบรมประจำปี", "Report for annual training courses")
        arr.Add("รายงานหลักสูตรการอบรมประจำปี-เดือน", "Annual / monthly report of training courses")
        arr.Add("รายบุคคล", "Individual")
        arr.Add("รายละเอียด", "Detail")
        arr.Add("รวมทั้งหมด", "All")
        arr.Add("รายละเอียดการอบรม", "Detail of training")
        arr.Add("รายละเอียดการอบรมและเนื้อหา", "Detail of  training and content")
        arr.Add("ลบ", "Delete")
        arr.Add("ลำดับ", "No.")
        arr.Add("วัตถุประสงค์ของหลักสูตร", "Training objective")
        arr.Add("วัตถุประสงค์หลักสูตร", "Training objective")
        arr.Add("วัน", "Days")
        arr.Add("วันที่อบรม", "Training Date")
        arr.Add("กำหนดวันที่แจ้งเตือน/ลงทะเบียนในเว็ป", "Alert date registered in the website")
        arr.Add("ช่วงวันที่เตือนอบรม", "Alert date registered ")
        arr.Add("วันที่เริ่มต้น", "Starting date")
        arr.Add("วันที่บันทึก", "Date of recording")
        arr.Add("วางแผนการฝึกอบรม", "Training plan")
        arr.Add("แผนฝึกอบรม", "Training plan")
        arr.Add("วางตารางฝึกอบรมตามตำแหน่งพนักงาน", "Set training schedule by employee's title")
        arr.Add("วิทยากร", "Instructor")
        arr.Add("วิทยากรที่อบรม", "Instructor")
        arr.Add("วิทยากรภายนอก", "External instructor")
        arr.Add("วุฒิการศึกษาสูงสุด", "Education")
        arr.Add("ช่วงวันที่การฝึกอบรม", "Rank of Training Date")
        arr.Add("สถานที่จัดฝึกการอบรม", "Training location")
        arr.Add("สถานที่ทำงาน", "Work place")
        arr.Add("สถานที่ฝึกอบรม", "Traing location")
        arr.Add("สถานฝึกอบรม(ไทย)", "Training location (in Thai)")
        arr.Add("สถานฝึกอบรม(อังกฤษ)", "Training location (in English")
        arr.Add("สถานะการทำงาน", "Work status")
        arr.Add("เฉพาะคนลาออก", "For resigned employee")
        arr.Add("สำหรับพนักงานที่ลาออกไปแล้วให้สามารถใช้การใส่รหัสพนักงานได้ ในหลักสูตรนั้นๆ", "For resigned employee, able to put employee code inside related course")
        arr.Add("สุดท้าย", "Last")
        arr.Add("หน่วยงานที่จัดฝึกการอบรม", "Training organizer unit")
        arr.Add("หน่วยงานที่จัดอบรม", "Training organizer unit")
        arr.Add("หน่วยงานที่อบรม", "Training unit")
        arr.Add("หมวด", "Group")
        arr.Add("หมวดการฝึกอบรม", "Group of training")
        arr.Add("หมวดการอบรม", "Training group")
        arr.Add("หมายเหตุ 1", "Note 1")
        arr.Add("หมายเหตุ/คุณสมบัติผู้เข้าฝึก", "Note 1")
        arr.Add("หลักสูตร", "Course")
        arr.Add("หลักสูตรการอบรม", "Training course")
        arr.Add("หัวข้อ", "Topic")
        arr.Add("หัวข้อการอบรม", "Training topics")
        arr.Add("ออก", "Exit")
        arr.Add("อายุงาน(ปี)", "Working experience (year)")
        arr.Add("อื่น", "Others")
        arr.Add("อื่นๆ", "Others")
        arr.Add("งบประมาณ", "Budget")
        arr.Add("จำนวนเงินงบประมาณต่อปี", "Amount of Year")
        arr.Add("งบประมาณปี", "Budget Year")
        arr.Add("ปีงบประมาณ", "Budget Year")
        arr.Add("กำหนดงบประมาณการอบรม", "Set Budget of Training")
        arr.Add("กำหนดงบประมาณ", "Set Budget")
        arr.Add("แนวทางการอบรม", "Training Guideline")
        arr.Add("แนวทางการอบรมรายคน", "Training individual Guideline")
        arr.Add("พนักงานเข้าใหม่ที่ยังไม่ผ่านการทดลองงาน", "New employees  with  not post-probation status")
        arr.Add("หลักสูตรที่มีการกำหนดวันหมดอายุ", "Training course of Re Training")
        arr.Add("เข้าสู่โปรแกรม", "Login Program")
        arr.Add("วันผ่านการทดลองงาน", "Date of post-probation status")
        arr.Add("หลักสูตรที่มีการกำหนดวันหมดอายุในช่วง 30 วันนับจากวันที่ปัจุบัน", "Training course of Re Training between 30 days to now")
        arr.Add("หลักสูตรใหม่", "New training course")
        arr.Add("<เพิ่มหลักสูตร>", "Add training course")
        arr.Add("เพิ่มหลักสูตร", "Add training course")
        arr.Add("มองเห็นหลักสูตรนี้บน Web", "Set use in the website")
        arr.Add("หลักสูตรที่ได้รับการอนุมัติ", "Training course to approval")
        arr.Add("เลขที่เอกสาร", "Doc No.")
        arr.Add("วันที่อนุมัติ", "Date to approval")
        arr.Add("ผู้เสนอการอบรม", "Person/Require training course")
        arr.Add("ผู้อนุมัติ", "Person/Training course to approval")
        arr.Add("จัดหลักสูตร", "Set training course")
        arr.Add("กำหนดหลักสูตร", "Set training course")
        arr.Add("อนุมัติทุกหลักสูตรของกลุ่มข้อมูล", "Approve all training course of group data")
        arr.Add("อบรมได้ตามกลุ่มข้อมูล", "Training course on group data")
        arr.Add("อบรมแบบกำหนดหลักสูตร", "Set training course for independent training courses ")
        arr.Add("กำหนดค่าใช้จ่ายย่อย", "Set Sub budget")
        arr.Add("ค่าใช้จ่ายย่อย", "Sub budget")
        arr.Add("บาท/คน", "Baht/Person")
        arr.Add("งบรวม", "Total sub budget")
        arr.Add("พิมพ์", "Print")
        arr.Add("ค่าใช้จ่าย  บาท/คน", "Budget Baht/Person")
        arr.Add("กลุ่มข้อมูล-หัวข้อการอบรม", "Group data - Training topics")
        arr.Add("วันที่เตือน/ลงทะเบียนในเว็ป", "Register by Web")
        arr.Add("เป็นวิทยากรภายนอก", "External instructor")
        arr.Add("ชื่อวิทยากร(ไทย)", "Instructor(TH)")
        arr.Add("ชื่อวิทยากร(อังกฤษ)", "Instructor(ENG)")
        arr.Add("หัวข้อ(Trainingneed)", "Topic(Trainingneed)")
        arr.Add("คน", "Man")
        arr.Add("ตั้งค่า", "Ok")
        arr.Add("ตั้งหลักสูตร", "Set course")
        arr.Add("ผลการประเมิน(ไทย)", "Evaluation result(TH)")
        arr.Add("ผลการประเมิน(อังกฤษ)", "Evaluation result(ENG)")
        arr.Add("เป็น%", "At%")
        arr.Add("ขึ้นหน้าใหม่ กลุ่ม 1", "New page before Group 1")
        arr.Add("ขึ้นหน้าใหม่ กลุ่ม 2", "New page before Group 2")
        arr.Add("ขึ้นหน้าใหม่ กลุ่ม 3", "New page before Group 3")
        arr.Add("ช่วงคะแนน-เกรด", "Rate point - grade")
        arr.Add("บันทึก/ออก", "Save / Exit")
        arr.Add("เลือกหลักสูตร", "Select course")
        arr.Add("เลือกข้อมูล", "Select data")
        arr.Add("เลขที่หลักสูตร", "No.course")
        arr.Add("ตำแหน่งพนักงาน", "Position employee")
        arr.Add("เลือกปีที่ต้องการประเมิน", "Select year of  evaluation")
        arr.Add("เลือกระบบของโปรแกรม", "Select system of program")
        arr.Add("ชื่อไทย", "Name(th)")
        arr.Add("อังกฤษ", "Eng")
        arr.Add("ข้อมูลการอบรม/กำหนดค่าสำหรับ web", "Data Training /Set for Web")
        arr.Add("กำหนดเกรดการประเมิน", "Set Grade")
        ' The value here is an empty string, not Nothing, so GetText returns an empty string for
        ' this key rather than falling back to the input text.
        arr.Add("เป็นการกำหนดว่า หัวข้อการอบรมนี้ กลุ่มข้อมูลกลุ่ม ไหนควรได้รับการอบรม  เช่น ตำแหน่งนี้ควรได้รับการอบรมหัวข้อนี้", "")
        arr.Add("แนวทางการฝึกอบรม ของ หมวด/หัวข้อนี้ (Trainingneed) สำหรับกลุ่มข้อมูล", "Trainning need for Group , Topic by Group Data")
        arr.Add("วันพ้นทดลองงานย้อนหลัง", "Provious Probation Date")
        arr.Add("บาท", "Baht")
        arr.Add("คะแนนที่ได้", "Score")
        arr.Add("คะแนนทได้", "Score")
        arr.Add("ข้อมูลทั่วไป", "Descrition")
        arr.Add("ตรวจสอบหลักสูตรในแผนการอบรมและตำแหน่งของพนักงาน", "Check training course in plan of training and position employee")
        arr.Add("ข้อมูลเฉพาะ", "Data Group")
        arr.Add("ประเภทการฝึกอบรม(ไทย)", "Type of training(1)(TH)")
        arr.Add("ประเภทการฝึกอบรม(อังกฤษ)", "Type of training(1)(ENG)")
        arr.Add("เข้าสู่หน้าจอ", "Go")
        arr.Add("ปีของหลักสูตร", "Year of course")
        arr.Add("ปีที่อบรม", "Year of course")
        arr.Add("รายการเงื่อนไข", "Choice Criteria")
        arr.Add("จาก", "At")
        arr.Add("และ/หรือ", "And/Or")
        arr.Add("การจัดกลุ่มข้อมูล", "Set group data")
        arr.Add("เลือกเดือน / ปี", "Select month / year")
        arr.Add("เฉพาะเดือน", "Select month")
        ' New captions are appended as further Add calls; a key that repeats any existing one
        ' makes SetArr throw at that point, leaving later entries unadded.
        arr.Add("ค้นหาตามตัวอักษร", "Search to Chars")
    End Sub
    ''' <summary>
    ''' Looks up the trimmed text and falls back to the original argument when no entry exists. For
    ''' example, GetText("  Type of Training ") trims to "Type of Training", finds that key and
    ''' returns "Type of training". GetText("Save") finds no key and returns "Save" unchanged.
    ''' </summary>
    Public Function GetText(ByVal txt As String) As String
        ' The Hashtable indexer returns Nothing for a missing key instead of throwing, and the
        ' Object it returns is converted to String on assignment.
        GetText = arr(Trim(txt))
        ' The fallback returns the untrimmed argument, so text with no translation keeps its
        ' surrounding spaces; for example "  Save " comes back as "  Save ".
        If GetText Is Nothing Then GetText = txt
        Return GetText
    End Function
End Class
