' Maps rows of the dbo.Sama_samatoos table to objects for LINQ to SQL, pairing each column with a
' private field and a property whose ColumnAttribute names that field through Storage. When rows
' are read, the DataContext writes those fields directly. The setters assign only when the new
' value differs, and they run only when code changes an object. ID is a plain Int NOT NULL column
' that the caller must fill, two columns are nullable DateTime mapped to Nullable(Of Date), and
' every other column is nullable NVarChar(255) text. No validation, defaults or change
' notifications are provided here.
Imports System.Data.Linq.Mapping


''' <summary>
''' The table name ends in an extra s compared with the class name, so the mapping depends on this
''' Name alone. Renaming the class does not move it to another table.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Sama_samatoos")>  _
Public Class Sama_samatoo
	
	''' <summary>
	''' Holds 0 on a new object unless code sets it, and that value is what an insert sends.
	''' </summary>
	Private _ID As Integer
	
	Private _نام As String
	
	Private _نام_خانوادگي As String
	
	Private _نام_پدر As String
	
	Private _مدرك As String
	
	Private _رشته As String
	
	Private _strControllerCode As String
	
	Private _strNationalNo As String
	
	Private _ش_ش As String
	
	''' <summary>
	''' Nullable, so a NULL in this DateTime column reads back as Nothing instead of failing to load
	''' into a non-nullable Date.
	''' </summary>
	Private _اعتبار_عضويت As System.Nullable(Of Date)
	
	Private _تاريخ_عضويت As System.Nullable(Of Date)
	
	Private _نام_لاتين As String
	
	Private _نام_خانوادگي_لاتين As String
	
	Private _محل_تولد As String
	
	Private _مذهب As String
	
	Private _دين As String
	
	Private _مليت As String
	
	Private _ايميل As String
	
	Private _Field18 As String
	
	Private _وضعيت_تاهل As String
	
	Private _محل_صدور As String
	
	Private _عضويت_در_دفتر_نمايندگي As String
	
	Private _دفتر_نمايندگي As String
	
	Private _وضعيت_نظام_وظيفه As String
	
	Private _تلفن_محل_سكونت As String
	
	Private _تلفن_همراه As String
	
	Private _جنسيت As String
	
	Private _سريال_شناسنامه As String
	
	Private _شهر_محل_سكونت As String
	
	Private _كد_پستي_محل_سكونت As String
	
	Private _محل_سكونت As String
	
	Private _آخرين_مدرك_تحصيلي As String
	
	Private _رشته_اخرين_مدرك_تحصيلي As String
	
	Private _گرايش_آخرين_مدرك_تحصيلي As String
	
	Private _نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي As String
	
	Private _Field35 As String
	
	Private _موسسه_اموزشي As String
	
	Private _تاريخ_شروع_تحصيل As String
	
	Private _تاريخ_اخذ_مدرك As String
	
	''' <summary>
	''' LINQ to SQL needs this constructor to create an instance before filling its fields from a
	''' row. A new object has every string and both Nullable(Of Date) fields set to Nothing, and ID
	''' set to 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' With no IsDbGenerated setting, nothing is read back after an insert. Choosing a unique
	''' number is left to the caller and the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL")>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' For example, setting 7 over 7 does nothing, while setting 7 over the initial 0
			' stores 7.
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' No Name is given, so the column name comes from the member name نام. This works because the
	''' name has no spaces, unlike the bracketed columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_نام", DbType:="NVarChar(255)")>  _
	Public Property نام() As String
		Get
			Return Me._نام
		End Get
		Set
			' Ordinal and null-aware: replacing Nothing with an empty string is a change, while
			' assigning the same characters again is not.
			If (String.Equals(Me._نام, value) = false) Then
				Me._نام = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The bracketed Name keeps the space in the real column name. Without it, LINQ to SQL would
	''' look for a column spelled with the underscore.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام خانوادگي]", Storage:="_نام_خانوادگي", DbType:="NVarChar(255)")>  _
	Public Property نام_خانوادگي() As String
		Get
			Return Me._نام_خانوادگي
		End Get
		Set
			If (String.Equals(Me._نام_خانوادگي, value) = false) Then
				Me._نام_خانوادگي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام پدر]", Storage:="_نام_پدر", DbType:="NVarChar(255)")>  _
	Public Property نام_پدر() As String
		Get
			Return Me._نام_پدر
		End Get
		Set
			If (String.Equals(Me._نام_پدر, value) = false) Then
				Me._نام_پدر = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_مدرك", DbType:="NVarChar(255)")>  _
	Public Property مدرك() As String
		Get
			Return Me._مدرك
		End Get
		Set
			If (String.Equals(Me._مدرك, value) = false) Then
				Me._مدرك = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_رشته", DbType:="NVarChar(255)")>  _
	Public Property رشته() As String
		Get
			Return Me._رشته
		End Get
		Set
			If (String.Equals(Me._رشته, value) = false) Then
				Me._رشته = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' This and strNationalNo use Latin-script names mapped by default, so the property name must
	''' match the column's spelling in the database exactly.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControllerCode", DbType:="NVarChar(255)")>  _
	Public Property strControllerCode() As String
		Get
			Return Me._strControllerCode
		End Get
		Set
			If (String.Equals(Me._strControllerCode, value) = false) Then
				Me._strControllerCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strNationalNo", DbType:="NVarChar(255)")>  _
	Public Property strNationalNo() As String
		Get
			Return Me._strNationalNo
		End Get
		Set
			If (String.Equals(Me._strNationalNo, value) = false) Then
				Me._strNationalNo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column name is two letters separated by a space, so it needs the bracketed Name. The
	''' property joins them with an underscore.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[ش ش]", Storage:="_ش_ش", DbType:="NVarChar(255)")>  _
	Public Property ش_ش() As String
		Get
			Return Me._ش_ش
		End Get
		Set
			If (String.Equals(Me._ش_ش, value) = false) Then
				Me._ش_ش = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Both the date and the time of the DateTime value are kept, and no time zone conversion
	''' happens in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[اعتبار عضويت]", Storage:="_اعتبار_عضويت", DbType:="DateTime")>  _
	Public Property اعتبار_عضويت() As System.Nullable(Of Date)
		Get
			Return Me._اعتبار_عضويت
		End Get
		Set
			' Nullable Equals compares HasValue first and then the Date. Nothing over Nothing is
			' skipped, a value over Nothing is stored, and two Dates that differ by a single tick
			' still count as a change.
			If (Me._اعتبار_عضويت.Equals(value) = false) Then
				Me._اعتبار_عضويت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاريخ عضويت]", Storage:="_تاريخ_عضويت", DbType:="DateTime")>  _
	Public Property تاريخ_عضويت() As System.Nullable(Of Date)
		Get
			Return Me._تاريخ_عضويت
		End Get
		Set
			If (Me._تاريخ_عضويت.Equals(value) = false) Then
				Me._تاريخ_عضويت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام لاتين]", Storage:="_نام_لاتين", DbType:="NVarChar(255)")>  _
	Public Property نام_لاتين() As String
		Get
			Return Me._نام_لاتين
		End Get
		Set
			' No string setter trims or truncates, so input longer than 255 characters reaches
			' SubmitChanges unchanged.
			If (String.Equals(Me._نام_لاتين, value) = false) Then
				Me._نام_لاتين = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام خانوادگي لاتين]", Storage:="_نام_خانوادگي_لاتين", DbType:="NVarChar(255)")>  _
	Public Property نام_خانوادگي_لاتين() As String
		Get
			Return Me._نام_خانوادگي_لاتين
		End Get
		Set
			If (String.Equals(Me._نام_خانوادگي_لاتين, value) = false) Then
				Me._نام_خانوادگي_لاتين = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[محل تولد]", Storage:="_محل_تولد", DbType:="NVarChar(255)")>  _
	Public Property محل_تولد() As String
		Get
			Return Me._محل_تولد
		End Get
		Set
			If (String.Equals(Me._محل_تولد, value) = false) Then
				Me._محل_تولد = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_مذهب", DbType:="NVarChar(255)")>  _
	Public Property مذهب() As String
		Get
			Return Me._مذهب
		End Get
		Set
			If (String.Equals(Me._مذهب, value) = false) Then
				Me._مذهب = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_دين", DbType:="NVarChar(255)")>  _
	Public Property دين() As String
		Get
			Return Me._دين
		End Get
		Set
			If (String.Equals(Me._دين, value) = false) Then
				Me._دين = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_مليت", DbType:="NVarChar(255)")>  _
	Public Property مليت() As String
		Get
			Return Me._مليت
		End Get
		Set
			If (String.Equals(Me._مليت, value) = false) Then
				Me._مليت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ايميل", DbType:="NVarChar(255)")>  _
	Public Property ايميل() As String
		Get
			Return Me._ايميل
		End Get
		Set
			If (String.Equals(Me._ايميل, value) = false) Then
				Me._ايميل = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mapped by its own name with no Name setting, so it reads and writes a column literally
	''' called Field18.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field18", DbType:="NVarChar(255)")>  _
	Public Property Field18() As String
		Get
			Return Me._Field18
		End Get
		Set
			If (String.Equals(Me._Field18, value) = false) Then
				Me._Field18 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[وضعيت تاهل]", Storage:="_وضعيت_تاهل", DbType:="NVarChar(255)")>  _
	Public Property وضعيت_تاهل() As String
		Get
			Return Me._وضعيت_تاهل
		End Get
		Set
			If (String.Equals(Me._وضعيت_تاهل, value) = false) Then
				Me._وضعيت_تاهل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[محل صدور]", Storage:="_محل_صدور", DbType:="NVarChar(255)")>  _
	Public Property محل_صدور() As String
		Get
			Return Me._محل_صدور
		End Get
		Set
			If (String.Equals(Me._محل_صدور, value) = false) Then
				Me._محل_صدور = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[عضويت در دفتر نمايندگي]", Storage:="_عضويت_در_دفتر_نمايندگي", DbType:="NVarChar(255)")>  _
	Public Property عضويت_در_دفتر_نمايندگي() As String
		Get
			Return Me._عضويت_در_دفتر_نمايندگي
		End Get
		Set
			If (String.Equals(Me._عضويت_در_دفتر_نمايندگي, value) = false) Then
				Me._عضويت_در_دفتر_نمايندگي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[دفتر نمايندگي]", Storage:="_دفتر_نمايندگي", DbType:="NVarChar(255)")>  _
	Public Property دفتر_نمايندگي() As String
		Get
			Return Me._دفتر_نمايندگي
		End Get
		Set
			If (String.Equals(Me._دفتر_نمايندگي, value) = false) Then
				Me._دفتر_نمايندگي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[وضعيت نظام وظيفه]", Storage:="_وضعيت_نظام_وظيفه", DbType:="NVarChar(255)")>  _
	Public Property وضعيت_نظام_وظيفه() As String
		Get
			Return Me._وضعيت_نظام_وظيفه
		End Get
		Set
			If (String.Equals(Me._وضعيت_نظام_وظيفه, value) = false) Then
				Me._وضعيت_نظام_وظيفه = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تلفن محل سكونت]", Storage:="_تلفن_محل_سكونت", DbType:="NVarChar(255)")>  _
	Public Property تلفن_محل_سكونت() As String
		Get
			Return Me._تلفن_محل_سكونت
		End Get
		Set
			If (String.Equals(Me._تلفن_محل_سكونت, value) = false) Then
				Me._تلفن_محل_سكونت = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' An unset value stays Nothing and is written as NULL on insert, which every text column here
	''' allows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تلفن همراه]", Storage:="_تلفن_همراه", DbType:="NVarChar(255)")>  _
	Public Property تلفن_همراه() As String
		Get
			Return Me._تلفن_همراه
		End Get
		Set
			If (String.Equals(Me._تلفن_همراه, value) = false) Then
				Me._تلفن_همراه = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_جنسيت", DbType:="NVarChar(255)")>  _
	Public Property جنسيت() As String
		Get
			Return Me._جنسيت
		End Get
		Set
			If (String.Equals(Me._جنسيت, value) = false) Then
				Me._جنسيت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[سريال شناسنامه]", Storage:="_سريال_شناسنامه", DbType:="NVarChar(255)")>  _
	Public Property سريال_شناسنامه() As String
		Get
			Return Me._سريال_شناسنامه
		End Get
		Set
			If (String.Equals(Me._سريال_شناسنامه, value) = false) Then
				Me._سريال_شناسنامه = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[شهر محل سكونت]", Storage:="_شهر_محل_سكونت", DbType:="NVarChar(255)")>  _
	Public Property شهر_محل_سكونت() As String
		Get
			Return Me._شهر_محل_سكونت
		End Get
		Set
			If (String.Equals(Me._شهر_محل_سكونت, value) = false) Then
				Me._شهر_محل_سكونت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[كد پستي محل سكونت]", Storage:="_كد_پستي_محل_سكونت", DbType:="NVarChar(255)")>  _
	Public Property كد_پستي_محل_سكونت() As String
		Get
			Return Me._كد_پستي_محل_سكونت
		End Get
		Set
			If (String.Equals(Me._كد_پستي_محل_سكونت, value) = false) Then
				Me._كد_پستي_محل_سكونت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[محل سكونت]", Storage:="_محل_سكونت", DbType:="NVarChar(255)")>  _
	Public Property محل_سكونت() As String
		Get
			Return Me._محل_سكونت
		End Get
		Set
			If (String.Equals(Me._محل_سكونت, value) = false) Then
				Me._محل_سكونت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[آخرين مدرك تحصيلي]", Storage:="_آخرين_مدرك_تحصيلي", DbType:="NVarChar(255)")>  _
	Public Property آخرين_مدرك_تحصيلي() As String
		Get
			Return Me._آخرين_مدرك_تحصيلي
		End Get
		Set
			If (String.Equals(Me._آخرين_مدرك_تحصيلي, value) = false) Then
				Me._آخرين_مدرك_تحصيلي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[رشته اخرين مدرك تحصيلي]", Storage:="_رشته_اخرين_مدرك_تحصيلي", DbType:="NVarChar(255)")>  _
	Public Property رشته_اخرين_مدرك_تحصيلي() As String
		Get
			Return Me._رشته_اخرين_مدرك_تحصيلي
		End Get
		Set
			If (String.Equals(Me._رشته_اخرين_مدرك_تحصيلي, value) = false) Then
				Me._رشته_اخرين_مدرك_تحصيلي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[گرايش آخرين مدرك تحصيلي]", Storage:="_گرايش_آخرين_مدرك_تحصيلي", DbType:="NVarChar(255)")>  _
	Public Property گرايش_آخرين_مدرك_تحصيلي() As String
		Get
			Return Me._گرايش_آخرين_مدرك_تحصيلي
		End Get
		Set
			If (String.Equals(Me._گرايش_آخرين_مدرك_تحصيلي, value) = false) Then
				Me._گرايش_آخرين_مدرك_تحصيلي = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام دانشگاه اخذ آخرين مدرك تحصيلي]", Storage:="_نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي", DbType:="NVarChar(255)")>  _
	Public Property نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي() As String
		Get
			Return Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي
		End Get
		Set
			If (String.Equals(Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي, value) = false) Then
				Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like Field18, this maps to a column of exactly the same name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field35", DbType:="NVarChar(255)")>  _
	Public Property Field35() As String
		Get
			Return Me._Field35
		End Get
		Set
			If (String.Equals(Me._Field35, value) = false) Then
				Me._Field35 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[موسسه اموزشي]", Storage:="_موسسه_اموزشي", DbType:="NVarChar(255)")>  _
	Public Property موسسه_اموزشي() As String
		Get
			Return Me._موسسه_اموزشي
		End Get
		Set
			If (String.Equals(Me._موسسه_اموزشي, value) = false) Then
				Me._موسسه_اموزشي = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' These last two columns are NVarChar(255) text, not DateTime like the two Nullable(Of Date)
	''' columns earlier, so their values are stored and compared as plain strings without any
	''' parsing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاريخ شروع تحصيل]", Storage:="_تاريخ_شروع_تحصيل", DbType:="NVarChar(255)")>  _
	Public Property تاريخ_شروع_تحصيل() As String
		Get
			Return Me._تاريخ_شروع_تحصيل
		End Get
		Set
			If (String.Equals(Me._تاريخ_شروع_تحصيل, value) = false) Then
				Me._تاريخ_شروع_تحصيل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاريخ اخذ مدرك]", Storage:="_تاريخ_اخذ_مدرك", DbType:="NVarChar(255)")>  _
	Public Property تاريخ_اخذ_مدرك() As String
		Get
			Return Me._تاريخ_اخذ_مدرك
		End Get
		Set
			' Adding a column after this one needs a field, a property and a ColumnAttribute whose
			' Storage spells the field exactly, plus a bracketed Name if the column name has
			' spaces.
			If (String.Equals(Me._تاريخ_اخذ_مدرك, value) = false) Then
				Me._تاريخ_اخذ_مدرك = value
			End If
		End Set
	End Property
	
End Class
