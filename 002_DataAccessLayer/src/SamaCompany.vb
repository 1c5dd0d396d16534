' Maps each row of the dbo.SamaCompany table to one object for LINQ to SQL. Each column has a
' private field and a property over it whose ColumnAttribute gives the column name, the storage
' field and the SQL type. When rows are read, the DataContext writes straight into the fields
' named by Storage, so the setters run only when application code assigns values. Every column
' except ID is nullable NVarChar(255) text, and ID is an identity value produced by the database.
' The class holds no validation and raises no change notifications, so the DataContext tracks
' edits by comparing against its own copy of the original values.
Imports System.Data.Linq.Mapping


''' <summary>
''' Name gives the schema-qualified table. LINQ to SQL maps only members that carry a
''' ColumnAttribute, and every private field below is reached through one.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SamaCompany")>  _
Public Class SamaCompany
	
	''' <summary>
	''' Holds 0 on a new object until the database generates the identity and AutoSync copies it
	''' back.
	''' </summary>
	Private _ID As Decimal
	
	Private _نام_شرکت As String
	
	Private _شماره_پروانه_اشتغال_شرکت As String
	
	Private _شماره_ثبت As String
	
	Private _تاریخ_تاسیس As String
	
	Private _نام_و_نام_خانوادگی_مدیر_عامل As String
	
	Private _کد_ملی_مدیر_عامل As String
	
	Private _شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل As String
	
	Private _ضریب_شرکت As String
	
	Private _تاریخ_صدور_اولین_پروانه As String
	
	Private _تاریخ_آخرین_تمدید As String
	
	Private _تاریخ_پایان_اعتبار As String
	
	Private _شماره_تماس_شرکت As String
	
	Private _تلفن_مدیر_عامل As String
	
	Private _آدرس_شرکت As String
	
	Private _نوع_شرکت As String
	
	''' <summary>
	''' LINQ to SQL calls this parameterless constructor before filling the Storage fields from a
	''' row. A new instance starts with every string Nothing and ID 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Because the column is IsDbGenerated with an IDENTITY DbType, an insert omits it and the
	''' generated number is read back into _ID. AutoSync.Always also refreshes it after updates, so
	''' a value set by code before an insert never reaches the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.Always, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal equality ignores scale, so setting 5.0 over 5 counts as no change and leaves
			' the field untouched.
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Brackets quote a column name that contains spaces. The property uses underscores in their
	''' place, so the real name must be given explicitly.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام شرکت]", Storage:="_نام_شرکت", DbType:="NVarChar(255)")>  _
	Public Property نام_شرکت() As String
		Get
			Return Me._نام_شرکت
		End Get
		Set
			' The shared String.Equals compares ordinally and accepts Nothing on either side.
			' Setting Nothing over Nothing is skipped, an empty string over Nothing is a real
			' change, and a difference in letter case alone is also a change.
			If (String.Equals(Me._نام_شرکت, value) = false) Then
				Me._نام_شرکت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[شماره پروانه اشتغال شرکت]", Storage:="_شماره_پروانه_اشتغال_شرکت", DbType:="NVarChar(255)")>  _
	Public Property شماره_پروانه_اشتغال_شرکت() As String
		Get
			Return Me._شماره_پروانه_اشتغال_شرکت
		End Get
		Set
			If (String.Equals(Me._شماره_پروانه_اشتغال_شرکت, value) = false) Then
				Me._شماره_پروانه_اشتغال_شرکت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[شماره ثبت]", Storage:="_شماره_ثبت", DbType:="NVarChar(255)")>  _
	Public Property شماره_ثبت() As String
		Get
			Return Me._شماره_ثبت
		End Get
		Set
			If (String.Equals(Me._شماره_ثبت, value) = false) Then
				Me._شماره_ثبت = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is free text up to 255 characters with no format or length check in this class. Longer
	''' input passes through unchanged and only the database can refuse it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاریخ تاسیس]", Storage:="_تاریخ_تاسیس", DbType:="NVarChar(255)")>  _
	Public Property تاریخ_تاسیس() As String
		Get
			Return Me._تاریخ_تاسیس
		End Get
		Set
			If (String.Equals(Me._تاریخ_تاسیس, value) = false) Then
				Me._تاریخ_تاسیس = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نام و نام خانوادگی مدیر عامل]", Storage:="_نام_و_نام_خانوادگی_مدیر_عامل", DbType:="NVarChar(255)")>  _
	Public Property نام_و_نام_خانوادگی_مدیر_عامل() As String
		Get
			Return Me._نام_و_نام_خانوادگی_مدیر_عامل
		End Get
		Set
			If (String.Equals(Me._نام_و_نام_خانوادگی_مدیر_عامل, value) = false) Then
				Me._نام_و_نام_خانوادگی_مدیر_عامل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[کد ملی مدیر عامل]", Storage:="_کد_ملی_مدیر_عامل", DbType:="NVarChar(255)")>  _
	Public Property کد_ملی_مدیر_عامل() As String
		Get
			Return Me._کد_ملی_مدیر_عامل
		End Get
		Set
			If (String.Equals(Me._کد_ملی_مدیر_عامل, value) = false) Then
				Me._کد_ملی_مدیر_عامل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[شماره پروانه اشتغال شخص حقیقی مدیر عامل]", Storage:="_شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل", DbType:="NVarChar(255)")>  _
	Public Property شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل() As String
		Get
			Return Me._شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل
		End Get
		Set
			If (String.Equals(Me._شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل, value) = false) Then
				Me._شماره_پروانه_اشتغال_شخص_حقیقی_مدیر_عامل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[ضریب شرکت]", Storage:="_ضریب_شرکت", DbType:="NVarChar(255)")>  _
	Public Property ضریب_شرکت() As String
		Get
			Return Me._ضریب_شرکت
		End Get
		Set
			If (String.Equals(Me._ضریب_شرکت, value) = false) Then
				Me._ضریب_شرکت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاریخ صدور اولین پروانه]", Storage:="_تاریخ_صدور_اولین_پروانه", DbType:="NVarChar(255)")>  _
	Public Property تاریخ_صدور_اولین_پروانه() As String
		Get
			Return Me._تاریخ_صدور_اولین_پروانه
		End Get
		Set
			If (String.Equals(Me._تاریخ_صدور_اولین_پروانه, value) = false) Then
				Me._تاریخ_صدور_اولین_پروانه = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاریخ آخرین تمدید]", Storage:="_تاریخ_آخرین_تمدید", DbType:="NVarChar(255)")>  _
	Public Property تاریخ_آخرین_تمدید() As String
		Get
			Return Me._تاریخ_آخرین_تمدید
		End Get
		Set
			If (String.Equals(Me._تاریخ_آخرین_تمدید, value) = false) Then
				Me._تاریخ_آخرین_تمدید = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تاریخ پایان اعتبار]", Storage:="_تاریخ_پایان_اعتبار", DbType:="NVarChar(255)")>  _
	Public Property تاریخ_پایان_اعتبار() As String
		Get
			Return Me._تاریخ_پایان_اعتبار
		End Get
		Set
			If (String.Equals(Me._تاریخ_پایان_اعتبار, value) = false) Then
				Me._تاریخ_پایان_اعتبار = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[شماره تماس شرکت]", Storage:="_شماره_تماس_شرکت", DbType:="NVarChar(255)")>  _
	Public Property شماره_تماس_شرکت() As String
		Get
			Return Me._شماره_تماس_شرکت
		End Get
		Set
			If (String.Equals(Me._شماره_تماس_شرکت, value) = false) Then
				Me._شماره_تماس_شرکت = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[تلفن مدیر عامل]", Storage:="_تلفن_مدیر_عامل", DbType:="NVarChar(255)")>  _
	Public Property تلفن_مدیر_عامل() As String
		Get
			Return Me._تلفن_مدیر_عامل
		End Get
		Set
			If (String.Equals(Me._تلفن_مدیر_عامل, value) = false) Then
				Me._تلفن_مدیر_عامل = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[آدرس شرکت]", Storage:="_آدرس_شرکت", DbType:="NVarChar(255)")>  _
	Public Property آدرس_شرکت() As String
		Get
			Return Me._آدرس_شرکت
		End Get
		Set
			If (String.Equals(Me._آدرس_شرکت, value) = false) Then
				Me._آدرس_شرکت = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' A new column needs a private field, a property and a ColumnAttribute whose Storage spells
	''' the field name exactly, because LINQ to SQL resolves Storage by name when it builds the
	''' mapping.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[نوع شرکت]", Storage:="_نوع_شرکت", DbType:="NVarChar(255)")>  _
	Public Property نوع_شرکت() As String
		Get
			Return Me._نوع_شرکت
		End Get
		Set
			If (String.Equals(Me._نوع_شرکت, value) = false) Then
				Me._نوع_شرکت = value
			End If
		End Set
	End Property
	
End Class
