Option Strict Off
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Entity for dbo.MemberProfile. A key column and its entity reference must change together.
''' Once a reference is loaded or assigned, its key can change only through that reference.
''' Every setter raises Changing before it writes, because LINQ to SQL's tracking depends on
''' that event.
''' </summary>
<Table(Name:="dbo.MemberProfile")> _
Public Class MemberProfile
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every property. The changing event carries no property name;
	''' the tracker only needs to know that some value is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing store for ID. LINQ to SQL fills mapped fields through the Storage name given in each
	''' Column attribute when it reads a row. Loading a profile therefore writes fields like this
	''' one directly: no setter runs and no change event is raised.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Key half of the MemberCore link; _MemberCore1 further down is the entity half. Two paths
	''' write this field. The MemberCore setter refuses to write once the reference holds a value.
	''' The MemberCore1 setter copies the assigned entity's ID in here without going through that
	''' setter.
	''' </summary>
	Private _MemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Key for the MW_ProfileType1 reference. MW_Marital, MW_Gender, MW_Duty, BI_ReligonSub,
	''' BI_Religon, BI_EducationDegree, BI_EducationField and MW_ProfileStatuse pair with their own
	''' references the same way. Each key is guarded by its reference in its setter and overwritten
	''' by that reference's setter.
	''' </summary>
	Private _MW_ProfileType As System.Nullable(Of Short)
	
	''' <summary>
	''' Filled only from the database. On a profile built in code and not yet submitted it stays
	''' Nothing, even though the column is declared NOT NULL.
	''' </summary>
	Private _FullName As String
	
	Private _FirstName As String
	
	Private _LastName As String
	
	Private _MW_Marital As System.Nullable(Of Short)
	
	Private _FatherName As String
	
	Private _LatinFirstName As String
	
	Private _LatinLastName As String
	
	Private _IdentityNo As String
	
	Private _IdentityNoSerial As String
	
	Private _NationalCode As String
	
	Private _IdentityIssuancePlace As String
	
	Private _Nationality As String
	
	Private _MW_Gender As System.Nullable(Of Short)
	
	Private _BirthDate As String
	
	Private _BirthPlace As String
	
	Private _MW_Duty As System.Nullable(Of Short)
	
	Private _Email As String
	
	Private _BI_ReligonSub As System.Nullable(Of Short)
	
	Private _BI_Religon As System.Nullable(Of Short)
	
	''' <summary>
	''' Paired with _BI_City2, not with a field named after it. The three city references follow
	''' BI_City (1), BI_CityBirth (2) and BI_CityGraduate (3), so edits must keep each key with its
	''' numbered reference.
	''' </summary>
	Private _BI_CityBirth As System.Nullable(Of Integer)
	
	Private _MainBusinessPhoneNumber As String
	
	Private _MainHousePhoneNumber As String
	
	Private _MainBusinessAddress As String
	
	Private _MainHouseAddress As String
	
	Private _MainBusinessPostCard As String
	
	Private _MainHousePostCard As String
	
	Private _Mobile As String
	
	Private _FaxNo As String
	
	''' <summary>
	''' Key for the _BI_City1 reference. It is written both by the BI_City setter and, directly, by
	''' the BI_City1 setter.
	''' </summary>
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _GraduatePlace As String
	
	Private _BI_EducationDegree As System.Nullable(Of Short)
	
	Private _BI_EducationField As System.Nullable(Of Short)
	
	Private _GraduateDate As String
	
	Private _EPhoneNumber As String
	
	Private _SubjectFinalEducation As String
	
	Private _MW_ProfileStatuse As System.Nullable(Of Short)
	
	Private _RefNOPayment As String
	
	Private _PaymentValue As System.Nullable(Of Integer)
	
	Private _PaymentDate As String
	
	Private _PaymentTime As String
	
	Private _LetterToUniNo As String
	
	Private _UserComment As String
	
	Private _AdminComment As String
	
	Private _UserEditDateTime As String
	
	Private _AdminEditDateTime As String
	
	Private _OwnMoneyValue As System.Nullable(Of Integer)
	
	Private _LicenseNO As String
	
	Private _ExpireDate As String
	
	Private _BI_ProvinceGraduate As System.Nullable(Of Integer)
	
	''' <summary>
	''' Key for the _BI_City3 reference. That reference's setter writes this field directly, and the
	''' BI_CityGraduate setter checks _BI_City3 before writing it.
	''' </summary>
	Private _BI_CityGraduate As System.Nullable(Of Integer)
	
	Private _Academicorientation As String
	
	Private _BI_CountryGraduate As System.Nullable(Of Integer)
	
	Private _GraduateStartDate As String
	
	''' <summary>
	''' Holds the Decimal default 0 on a new profile until the first read-back after an insert.
	''' </summary>
	Private _FollowCode As Decimal
	
	Private _ReferenceId As String
	
	Private _PrintDateFirst As String
	
	Private _PrintDateSecond As String
	
	Private _YearConfirm As System.Nullable(Of Short)
	
	''' <summary>
	''' Unlike _BI_City, _BI_CityBirth and _BI_CityGraduate, no EntityRef follows this key.
	''' </summary>
	Private _BI_CityIssu As System.Nullable(Of Integer)
	
	Private _AvarageNo As System.Nullable(Of Double)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _TransferLetterNo As String
	
	Private _TransferLetterDate As String
	
	Private _MemberCorePayment As System.Nullable(Of Decimal)
	
	Private _FixPayInfo As String
	
	Private _RequestType As String
	
	Private _DeliverDateTime As String
	
	Private _ESNo As String
	
	Private _MW_MemberCoreGroupType As System.Nullable(Of Short)
	
	Private _FromProvinve As String
	
	Private _FromESNO As String
	
	Private _FromTransferDate As String
	
	Private _FromIssueLicDate As String
	
	Private _FromLICNO As String
	
	Private _FromPayeTarah As String
	
	Private _FromPayeNezarat As String
	
	Private _FromPayeEjra As String
	
	''' <summary>
	''' Created once in the constructor and never replaced. The association setters change its
	''' contents through Assign, so the callbacks registered at construction stay in force for the
	''' whole life of the object.
	''' </summary>
	Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
	
	Private _MemberProfileFiles As EntitySet(Of MemberProfileFile)
	
	Private _MemberProfileLetters As EntitySet(Of MemberProfileLetter)
	
	Private _MemberProfilePayments As EntitySet(Of MemberProfilePayment)
	
	Private _MemberProfileTasks As EntitySet(Of MemberProfileTask)
	
	Private _MemberCorePayments As EntitySet(Of MemberCorePayment)
	
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	Private _MemberProfileSanadDetails As EntitySet(Of MemberProfileSanadDetail)
	
	Private _MemberProfileCourses As EntitySet(Of MemberProfileCourse)
	
	Private _MemberProfileEvents As EntitySet(Of MemberProfileEvent)
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
	''' <summary>
	''' Three EntityRef(Of BI_City) fields exist. They differ only in the key column they follow and
	''' in which list on the city side they add this profile to.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _BI_City2 As EntityRef(Of BI_City)
	
	Private _BI_City3 As EntityRef(Of BI_City)
	
	Private _BI_EducationDegree1 As EntityRef(Of BI_EducationDegree)
	
	Private _BI_Religon1 As EntityRef(Of BI_Religon)
	
	Private _BI_ReligonSub1 As EntityRef(Of BI_ReligonSub)
	
	Private _MW_Duty1 As EntityRef(Of MW_Duty)
	
	Private _MW_Gender1 As EntityRef(Of MW_Gender)
	
	Private _MW_Marital1 As EntityRef(Of MW_Marital)
	
	Private _MW_ProfileStatuse1 As EntityRef(Of MW_ProfileStatuse)
	
	Private _MW_ProfileType1 As EntityRef(Of MW_ProfileType)
	
	Private _BI_EducationField1 As EntityRef(Of BI_EducationField)
	
	''' <summary>
	''' The only reference whose key is a nullable Decimal; every other reference here uses a Short
	''' or Integer key.
	''' </summary>
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Each EntitySet gets attach and detach callbacks, so adding a child to a set also points
	''' that child back at this profile, and removing it clears the link.
	''' </summary>
	Public Sub New()
		MyBase.New
		' The sets are built here because LINQ to SQL creates loaded profiles through this
		' parameterless constructor as well. Each association getter returns its field as it
		' stands, so without these lines it would return Nothing. Each pair of AddressOf callbacks
		' belongs to one set only.
		Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
		Me._MemberProfileFiles = New EntitySet(Of MemberProfileFile)(AddressOf Me.attach_MemberProfileFiles, AddressOf Me.detach_MemberProfileFiles)
		Me._MemberProfileLetters = New EntitySet(Of MemberProfileLetter)(AddressOf Me.attach_MemberProfileLetters, AddressOf Me.detach_MemberProfileLetters)
		Me._MemberProfilePayments = New EntitySet(Of MemberProfilePayment)(AddressOf Me.attach_MemberProfilePayments, AddressOf Me.detach_MemberProfilePayments)
		Me._MemberProfileTasks = New EntitySet(Of MemberProfileTask)(AddressOf Me.attach_MemberProfileTasks, AddressOf Me.detach_MemberProfileTasks)
		Me._MemberCorePayments = New EntitySet(Of MemberCorePayment)(AddressOf Me.attach_MemberCorePayments, AddressOf Me.detach_MemberCorePayments)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		Me._MemberProfileSanadDetails = New EntitySet(Of MemberProfileSanadDetail)(AddressOf Me.attach_MemberProfileSanadDetails, AddressOf Me.detach_MemberProfileSanadDetails)
		Me._MemberProfileCourses = New EntitySet(Of MemberProfileCourse)(AddressOf Me.attach_MemberProfileCourses, AddressOf Me.detach_MemberProfileCourses)
		Me._MemberProfileEvents = New EntitySet(Of MemberProfileEvent)(AddressOf Me.attach_MemberProfileEvents, AddressOf Me.detach_MemberProfileEvents)
		' Eleventh and last set. None of these lines reads another field, so their order among
		' themselves has no effect.
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		' CType(Nothing, ...) on the EntityRef structure gives its default value, which
		' reports no loaded or assigned entity. The key setters stay writable until a
		' reference is loaded or set.
		Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
		Me._BI_City2 = CType(Nothing, EntityRef(Of BI_City))
		Me._BI_City3 = CType(Nothing, EntityRef(Of BI_City))
		Me._BI_EducationDegree1 = CType(Nothing, EntityRef(Of BI_EducationDegree))
		Me._BI_Religon1 = CType(Nothing, EntityRef(Of BI_Religon))
		Me._BI_ReligonSub1 = CType(Nothing, EntityRef(Of BI_ReligonSub))
		Me._MW_Duty1 = CType(Nothing, EntityRef(Of MW_Duty))
		Me._MW_Gender1 = CType(Nothing, EntityRef(Of MW_Gender))
		Me._MW_Marital1 = CType(Nothing, EntityRef(Of MW_Marital))
		Me._MW_ProfileStatuse1 = CType(Nothing, EntityRef(Of MW_ProfileStatuse))
		Me._MW_ProfileType1 = CType(Nothing, EntityRef(Of MW_ProfileType))
		Me._BI_EducationField1 = CType(Nothing, EntityRef(Of BI_EducationField))
		' EntityRef is a structure, so these thirteen lines restate the default each field already
		' has when the object is created; nothing is allocated.
		Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' Identity primary key. Until the row is inserted it holds the Decimal default 0.
	''' AutoSync.OnInsert reads the real value back after SubmitChanges, and every child set
	''' below is keyed on it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			' On a new profile this returns 0 until SubmitChanges has inserted the row and
			' AutoSync has copied the identity value back.
			Return Me._ID
		End Get
		Set
			' Decimal(36,0) allows 36 digits, but a .NET Decimal holds at most
			' 79,228,162,514,264,337,593,543,950,335 (29 digits). Only values below that can
			' be read into this property.
			If ((Me._ID = value)  _
						= false) Then
				' Reached only when the numeric values differ. Decimal comparison ignores scale,
				' so 7.0 assigned over 7 stops at the test above. Changing fires before the write
				' and Changed after, and Changed carries the property name that bindings listen
				' for.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal. Assigning the current value,
			' null included, therefore raises no events and does not mark the row modified.
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 is loaded or assigned, the key may change only through that
				' reference. A direct write would let the key and the loaded entity disagree,
				' so it throws instead.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					' The exception is thrown before any event is raised and before the field
					' changes, so a refused write leaves both the key and the change tracker as
					' they were. Nullable Decimal Equals also ignores scale: assigning 15.00 over
					' 15 never reaches this check.
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				' Changing is raised before the field is written so that LINQ to SQL's change
				' tracker can still see the old value.
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for MW_ProfileType1. Nothing is stored as NULL and is a different
	''' value from 0; the setter's Equals test tells the two apart.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProfileType", DbType:="SmallInt")>  _
	Public Property MW_ProfileType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProfileType
		End Get
		Set
			If (Me._MW_ProfileType.Equals(value) = false) Then
				' Example: once MW_ProfileType1 has been assigned an entity, setting
				' MW_ProfileType to a different number throws. Assigning another entity to
				' MW_ProfileType1 changes this key instead.
				If Me._MW_ProfileType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProfileType = value
				' The string must match the property name exactly. A binding listening for
				' MW_ProfileType would miss any other spelling, and no compiler check covers it.
				Me.SendPropertyChanged("MW_ProfileType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Computed by the database. LINQ to SQL leaves it out of inserts and updates, reads it
	''' back after each one (AutoSync.Always) and skips it in concurrency checks. A value set in
	''' code is therefore replaced at the next submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FullName", AutoSync:=AutoSync.Always, DbType:="NVarChar(501) NOT NULL", CanBeNull:=false, Expression:="(isnull([FirstName],N'')+N' ')+isnull([LastName],N'')", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property FullName() As String
		Get
			' Worked example of the column expression: FirstName "Ana" with LastName NULL gives
			' "Ana " with a trailing space. Both NULL gives a single space. Both at their
			' 250-character limit give 250 + 1 + 250 = 501 characters, which is the column size.
			Return Me._FullName
		End Get
		Set
			' Plain String.Equals is ordinal and case-sensitive: "ab" over "AB" counts as a
			' change; Nothing over Nothing does not.
			If (String.Equals(Me._FullName, value) = false) Then
				' The FirstName and LastName setters never touch this field. After either one
				' changes, FullName still shows the old combination until a submit reads the
				' database value back.
				Me.SendPropertyChanging
				Me._FullName = value
				Me.SendPropertyChanged("FullName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First operand of the FullName expression. It may be Nothing; the expression's isnull then
	''' turns it into an empty part rather than making FullName NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(250)")>  _
	Public Property FirstName() As String
		Get
			Return Me._FirstName
		End Get
		Set
			' String.Equals treats Nothing and "" as different. Clearing a NULL FirstName to ""
			' therefore raises both events, and the row is saved with an empty string instead of
			' NULL.
			If (String.Equals(Me._FirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._FirstName = value
				Me.SendPropertyChanged("FirstName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Second operand of the FullName expression, after the single space.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(250)")>  _
	Public Property LastName() As String
		Get
			Return Me._LastName
		End Get
		Set
			If (String.Equals(Me._LastName, value) = false) Then
				Me.SendPropertyChanging
				Me._LastName = value
				Me.SendPropertyChanged("LastName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for MW_Marital1, guarded by that reference in the setter below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Marital", DbType:="SmallInt")>  _
	Public Property MW_Marital() As System.Nullable(Of Short)
		Get
			Return Me._MW_Marital
		End Get
		Set
			If (Me._MW_Marital.Equals(value) = false) Then
				' Same rule as the other guarded keys: after MW_Marital1 has been read from a
				' tracked profile or assigned, change the marital value by assigning MW_Marital1,
				' not this key.
				If Me._MW_Marital1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Marital = value
				Me.SendPropertyChanged("MW_Marital")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column with no reference and no computed value. A differing value raises exactly
	''' one Changing and one Changed event.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FatherName", DbType:="NVarChar(250)")>  _
	Public Property FatherName() As String
		Get
			Return Me._FatherName
		End Get
		Set
			If (String.Equals(Me._FatherName, value) = false) Then
				Me.SendPropertyChanging
				Me._FatherName = value
				Me.SendPropertyChanged("FatherName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain NVarChar(250) column. Comparison is ordinal, so text that differs only in letter case
	''' is saved as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LatinFirstName", DbType:="NVarChar(250)")>  _
	Public Property LatinFirstName() As String
		Get
			Return Me._LatinFirstName
		End Get
		Set
			If (String.Equals(Me._LatinFirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._LatinFirstName = value
				Me.SendPropertyChanged("LatinFirstName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LatinLastName", DbType:="NVarChar(250)")>  _
	Public Property LatinLastName() As String
		Get
			Return Me._LatinLastName
		End Get
		Set
			If (String.Equals(Me._LatinLastName, value) = false) Then
				Me.SendPropertyChanging
				Me._LatinLastName = value
				Me.SendPropertyChanged("LatinLastName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Held as text, so leading zeros survive and no numeric range applies. The ordinal test treats
	''' "0123" and "123" as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdentityNo", DbType:="NVarChar(250)")>  _
	Public Property IdentityNo() As String
		Get
			Return Me._IdentityNo
		End Get
		Set
			If (String.Equals(Me._IdentityNo, value) = false) Then
				Me.SendPropertyChanging
				Me._IdentityNo = value
				Me.SendPropertyChanged("IdentityNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdentityNoSerial", DbType:="NVarChar(250)")>  _
	Public Property IdentityNoSerial() As String
		Get
			Return Me._IdentityNoSerial
		End Get
		Set
			If (String.Equals(Me._IdentityNoSerial, value) = false) Then
				Me.SendPropertyChanging
				Me._IdentityNoSerial = value
				Me.SendPropertyChanged("IdentityNoSerial")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing here trims the value. Text that differs only by surrounding spaces counts as a
	''' change and is saved exactly as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
	Public Property NationalCode() As String
		Get
			Return Me._NationalCode
		End Get
		Set
			If (String.Equals(Me._NationalCode, value) = false) Then
				Me.SendPropertyChanging
				Me._NationalCode = value
				Me.SendPropertyChanged("NationalCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdentityIssuancePlace", DbType:="NVarChar(250)")>  _
	Public Property IdentityIssuancePlace() As String
		Get
			Return Me._IdentityIssuancePlace
		End Get
		Set
			If (String.Equals(Me._IdentityIssuancePlace, value) = false) Then
				Me.SendPropertyChanging
				Me._IdentityIssuancePlace = value
				Me.SendPropertyChanged("IdentityIssuancePlace")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text, unlike the numeric keys with references. Nothing ties it to any lookup table.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nationality", DbType:="NVarChar(250)")>  _
	Public Property Nationality() As String
		Get
			Return Me._Nationality
		End Get
		Set
			If (String.Equals(Me._Nationality, value) = false) Then
				Me.SendPropertyChanging
				Me._Nationality = value
				Me.SendPropertyChanged("Nationality")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for MW_Gender1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Gender", DbType:="SmallInt")>  _
	Public Property MW_Gender() As System.Nullable(Of Short)
		Get
			Return Me._MW_Gender
		End Get
		Set
			If (Me._MW_Gender.Equals(value) = false) Then
				' Reading MW_Gender1 on a profile loaded by a DataContext with deferred loading
				' loads the reference. From then on this setter throws for any new number, even
				' though the code only read the reference.
				If Me._MW_Gender1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Gender = value
				Me.SendPropertyChanged("MW_Gender")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A date kept as NVarChar(250) text. No parsing or format check happens here, so sorting and
	''' validation depend on the format callers write.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BirthDate", DbType:="NVarChar(250)")>  _
	Public Property BirthDate() As String
		Get
			Return Me._BirthDate
		End Get
		Set
			If (String.Equals(Me._BirthDate, value) = false) Then
				Me.SendPropertyChanging
				Me._BirthDate = value
				Me.SendPropertyChanged("BirthDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column; an empty string and Nothing are stored differently.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BirthPlace", DbType:="NVarChar(250)")>  _
	Public Property BirthPlace() As String
		Get
			Return Me._BirthPlace
		End Get
		Set
			If (String.Equals(Me._BirthPlace, value) = false) Then
				Me.SendPropertyChanging
				Me._BirthPlace = value
				Me.SendPropertyChanged("BirthPlace")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for MW_Duty1; same guard as the other keyed lookups.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Duty", DbType:="SmallInt")>  _
	Public Property MW_Duty() As System.Nullable(Of Short)
		Get
			Return Me._MW_Duty
		End Get
		Set
			If (Me._MW_Duty.Equals(value) = false) Then
				' Throws only when the value actually differs. Assigning the current number, or
				' Nothing over Nothing, returns from the test above without reaching this check.
				If Me._MW_Duty1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Duty = value
				Me.SendPropertyChanged("MW_Duty")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most 50 characters. Nothing in this class checks string lengths
	''' before submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(50)")>  _
	Public Property Email() As String
		Get
			Return Me._Email
		End Get
		Set
			If (String.Equals(Me._Email, value) = false) Then
				Me.SendPropertyChanging
				Me._Email = value
				Me.SendPropertyChanged("Email")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Separate key from BI_Religon, with its own reference and its own guard. Nothing in this
	''' class compares the two.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ReligonSub", DbType:="SmallInt")>  _
	Public Property BI_ReligonSub() As System.Nullable(Of Short)
		Get
			Return Me._BI_ReligonSub
		End Get
		Set
			If (Me._BI_ReligonSub.Equals(value) = false) Then
				If Me._BI_ReligonSub1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ReligonSub = value
				Me.SendPropertyChanged("BI_ReligonSub")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Religon", DbType:="SmallInt")>  _
	Public Property BI_Religon() As System.Nullable(Of Short)
		Get
			Return Me._BI_Religon
		End Get
		Set
			If (Me._BI_Religon.Equals(value) = false) Then
				' BI_Religon1 is mapped on this column. If it is loaded or assigned, a direct
				' change is refused.
				If Me._BI_Religon1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_Religon = value
				Me.SendPropertyChanged("BI_Religon")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int key paired with BI_City2, not with a property of its own name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityBirth", DbType:="Int")>  _
	Public Property BI_CityBirth() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityBirth
		End Get
		Set
			If (Me._BI_CityBirth.Equals(value) = false) Then
				' The guard checks _BI_City2, the reference mapped with ThisKey BI_CityBirth. Once
				' that reference holds a value, assigning BI_City2 is the way to change this key.
				If Me._BI_City2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_CityBirth = value
				Me.SendPropertyChanged("BI_CityBirth")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Phone numbers are text up to 50 characters, so signs, spaces and separators are kept exactly
	''' as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainBusinessPhoneNumber", DbType:="NVarChar(50)")>  _
	Public Property MainBusinessPhoneNumber() As String
		Get
			Return Me._MainBusinessPhoneNumber
		End Get
		Set
			If (String.Equals(Me._MainBusinessPhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._MainBusinessPhoneNumber = value
				Me.SendPropertyChanged("MainBusinessPhoneNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainHousePhoneNumber", DbType:="NVarChar(50)")>  _
	Public Property MainHousePhoneNumber() As String
		Get
			Return Me._MainHousePhoneNumber
		End Get
		Set
			If (String.Equals(Me._MainHousePhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._MainHousePhoneNumber = value
				Me.SendPropertyChanged("MainHousePhoneNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The longest address columns, at up to 2000 characters each. The same setter pattern applies
	''' as for the short text columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainBusinessAddress", DbType:="NVarChar(2000)")>  _
	Public Property MainBusinessAddress() As String
		Get
			Return Me._MainBusinessAddress
		End Get
		Set
			If (String.Equals(Me._MainBusinessAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._MainBusinessAddress = value
				Me.SendPropertyChanged("MainBusinessAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainHouseAddress", DbType:="NVarChar(2000)")>  _
	Public Property MainHouseAddress() As String
		Get
			Return Me._MainHouseAddress
		End Get
		Set
			If (String.Equals(Me._MainHouseAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._MainHouseAddress = value
				Me.SendPropertyChanged("MainHouseAddress")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text up to 100 characters; no numeric form is assumed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainBusinessPostCard", DbType:="NVarChar(100)")>  _
	Public Property MainBusinessPostCard() As String
		Get
			Return Me._MainBusinessPostCard
		End Get
		Set
			If (String.Equals(Me._MainBusinessPostCard, value) = false) Then
				Me.SendPropertyChanging
				Me._MainBusinessPostCard = value
				Me.SendPropertyChanged("MainBusinessPostCard")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainHousePostCard", DbType:="NVarChar(100)")>  _
	Public Property MainHousePostCard() As String
		Get
			Return Me._MainHousePostCard
		End Get
		Set
			If (String.Equals(Me._MainHousePostCard, value) = false) Then
				Me.SendPropertyChanging
				Me._MainHousePostCard = value
				Me.SendPropertyChanged("MainHousePostCard")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
	Public Property Mobile() As String
		Get
			Return Me._Mobile
		End Get
		Set
			If (String.Equals(Me._Mobile, value) = false) Then
				Me.SendPropertyChanging
				Me._Mobile = value
				Me.SendPropertyChanged("Mobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxNo", DbType:="NVarChar(50)")>  _
	Public Property FaxNo() As String
		Get
			Return Me._FaxNo
		End Get
		Set
			If (String.Equals(Me._FaxNo, value) = false) Then
				Me.SendPropertyChanging
				Me._FaxNo = value
				Me.SendPropertyChanged("FaxNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int key for BI_City1; the reference setter overwrites it whenever a city entity is assigned
	''' there.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				' Guarded by _BI_City1 only. The other two city references do not block this key.
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GraduatePlace", DbType:="NVarChar(250)")>  _
	Public Property GraduatePlace() As String
		Get
			Return Me._GraduatePlace
		End Get
		Set
			If (String.Equals(Me._GraduatePlace, value) = false) Then
				Me.SendPropertyChanging
				Me._GraduatePlace = value
				Me.SendPropertyChanged("GraduatePlace")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for BI_EducationDegree1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EducationDegree", DbType:="SmallInt")>  _
	Public Property BI_EducationDegree() As System.Nullable(Of Short)
		Get
			Return Me._BI_EducationDegree
		End Get
		Set
			If (Me._BI_EducationDegree.Equals(value) = false) Then
				' Blocks a direct write once BI_EducationDegree1 holds a value, so this key and
				' that entity cannot diverge through this path.
				If Me._BI_EducationDegree1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EducationDegree = value
				Me.SendPropertyChanged("BI_EducationDegree")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for BI_EducationField1; no check links it to BI_EducationDegree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EducationField", DbType:="SmallInt")>  _
	Public Property BI_EducationField() As System.Nullable(Of Short)
		Get
			Return Me._BI_EducationField
		End Get
		Set
			If (Me._BI_EducationField.Equals(value) = false) Then
				' Same guard pattern: the exception comes before SendPropertyChanging, so no
				' tracker entry is made for the refused value.
				If Me._BI_EducationField1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EducationField = value
				Me.SendPropertyChanged("BI_EducationField")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GraduateDate", DbType:="NVarChar(250)")>  _
	Public Property GraduateDate() As String
		Get
			Return Me._GraduateDate
		End Get
		Set
			If (String.Equals(Me._GraduateDate, value) = false) Then
				Me.SendPropertyChanging
				Me._GraduateDate = value
				Me.SendPropertyChanged("GraduateDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text up to 50 characters, like the other phone columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EPhoneNumber", DbType:="NVarChar(50)")>  _
	Public Property EPhoneNumber() As String
		Get
			Return Me._EPhoneNumber
		End Get
		Set
			If (String.Equals(Me._EPhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._EPhoneNumber = value
				Me.SendPropertyChanged("EPhoneNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubjectFinalEducation", DbType:="NVarChar(250)")>  _
	Public Property SubjectFinalEducation() As String
		Get
			Return Me._SubjectFinalEducation
		End Get
		Set
			If (String.Equals(Me._SubjectFinalEducation, value) = false) Then
				Me.SendPropertyChanging
				Me._SubjectFinalEducation = value
				Me.SendPropertyChanged("SubjectFinalEducation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable SmallInt key for MW_ProfileStatuse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProfileStatuse", DbType:="SmallInt")>  _
	Public Property MW_ProfileStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProfileStatuse
		End Get
		Set
			If (Me._MW_ProfileStatuse.Equals(value) = false) Then
				' Once MW_ProfileStatuse1 is loaded or assigned, status changes must go through
				' that reference; writing a number here throws.
				If Me._MW_ProfileStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProfileStatuse = value
				Me.SendPropertyChanged("MW_ProfileStatuse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text up to 250 characters, independent of PaymentValue and the payment sets.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNOPayment", DbType:="NVarChar(250)")>  _
	Public Property RefNOPayment() As String
		Get
			Return Me._RefNOPayment
		End Get
		Set
			If (String.Equals(Me._RefNOPayment, value) = false) Then
				Me.SendPropertyChanging
				Me._RefNOPayment = value
				Me.SendPropertyChanged("RefNOPayment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column: the largest value is 2,147,483,647. Nullable, so an unset payment stays
	''' distinct from 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaymentValue", DbType:="Int")>  _
	Public Property PaymentValue() As System.Nullable(Of Integer)
		Get
			Return Me._PaymentValue
		End Get
		Set
			If (Me._PaymentValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentValue = value
				Me.SendPropertyChanged("PaymentValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Only 50 characters, narrower than most other date-like text columns here, which allow 250.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaymentDate", DbType:="NVarChar(50)")>  _
	Public Property PaymentDate() As String
		Get
			Return Me._PaymentDate
		End Get
		Set
			If (String.Equals(Me._PaymentDate, value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentDate = value
				Me.SendPropertyChanged("PaymentDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Time kept as text up to 50 characters; no format is enforced.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaymentTime", DbType:="NVarChar(50)")>  _
	Public Property PaymentTime() As String
		Get
			Return Me._PaymentTime
		End Get
		Set
			If (String.Equals(Me._PaymentTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentTime = value
				Me.SendPropertyChanged("PaymentTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterToUniNo", DbType:="NVarChar(250)")>  _
	Public Property LetterToUniNo() As String
		Get
			Return Me._LetterToUniNo
		End Get
		Set
			If (String.Equals(Me._LetterToUniNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterToUniNo = value
				Me.SendPropertyChanged("LetterToUniNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Columns here with no UpdateCheck setting default to UpdateCheck.Always when no version
	''' column is mapped. An update then includes this column's original value in its concurrency
	''' check, and the update fails if another writer changed it in the meantime.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(3500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same 3500-character limit and concurrency behaviour as UserComment.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(3500)")>  _
	Public Property AdminComment() As String
		Get
			Return Me._AdminComment
		End Get
		Set
			If (String.Equals(Me._AdminComment, value) = false) Then
				Me.SendPropertyChanging
				Me._AdminComment = value
				Me.SendPropertyChanged("AdminComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text up to 50 characters. Nothing in this class writes it when other properties change;
	''' callers set it themselves.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserEditDateTime", DbType:="NVarChar(50)")>  _
	Public Property UserEditDateTime() As String
		Get
			Return Me._UserEditDateTime
		End Get
		Set
			If (String.Equals(Me._UserEditDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._UserEditDateTime = value
				Me.SendPropertyChanged("UserEditDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminEditDateTime", DbType:="NVarChar(50)")>  _
	Public Property AdminEditDateTime() As String
		Get
			Return Me._AdminEditDateTime
		End Get
		Set
			If (String.Equals(Me._AdminEditDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._AdminEditDateTime = value
				Me.SendPropertyChanged("AdminEditDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column with the same range as PaymentValue; Nothing and 0 are different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnMoneyValue", DbType:="Int")>  _
	Public Property OwnMoneyValue() As System.Nullable(Of Integer)
		Get
			Return Me._OwnMoneyValue
		End Get
		Set
			If (Me._OwnMoneyValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OwnMoneyValue = value
				Me.SendPropertyChanged("OwnMoneyValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column up to 250 characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicenseNO", DbType:="NVarChar(250)")>  _
	Public Property LicenseNO() As String
		Get
			Return Me._LicenseNO
		End Get
		Set
			If (String.Equals(Me._LicenseNO, value) = false) Then
				Me.SendPropertyChanging
				Me._LicenseNO = value
				Me.SendPropertyChanged("LicenseNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length: SQL Server pads shorter text with spaces. A stored "abc" is
	''' read back as "abc" plus seven spaces. A plain String.Equals against the unpadded text
	''' then reports a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NChar(10)")>  _
	Public Property ExpireDate() As String
		Get
			Return Me._ExpireDate
		End Get
		Set
			If (String.Equals(Me._ExpireDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDate = value
				Me.SendPropertyChanged("ExpireDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProvinceGraduate", DbType:="Int")>  _
	Public Property BI_ProvinceGraduate() As System.Nullable(Of Integer)
		Get
			' Returns whatever ID was last written. With no reference on this key, nothing loads
			' or checks a matching row.
			Return Me._BI_ProvinceGraduate
		End Get
		Set
			' No entity reference is mapped on this column. It can be changed at any time, and
			' nothing here checks that the ID exists.
			If (Me._BI_ProvinceGraduate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_ProvinceGraduate = value
				Me.SendPropertyChanged("BI_ProvinceGraduate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityGraduate", DbType:="Int")>  _
	Public Property BI_CityGraduate() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityGraduate
		End Get
		Set
			' The guard looks at _BI_City3, the reference mapped with ThisKey BI_CityGraduate.
			If (Me._BI_CityGraduate.Equals(value) = false) Then
				If Me._BI_City3.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_CityGraduate = value
				Me.SendPropertyChanged("BI_CityGraduate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column; same ordinal change test as the other strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Academicorientation", DbType:="NVarChar(250)")>  _
	Public Property Academicorientation() As String
		Get
			Return Me._Academicorientation
		End Get
		Set
			If (String.Equals(Me._Academicorientation, value) = false) Then
				Me.SendPropertyChanging
				Me._Academicorientation = value
				Me.SendPropertyChanged("Academicorientation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CountryGraduate", DbType:="Int")>  _
	Public Property BI_CountryGraduate() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CountryGraduate
		End Get
		Set
			' No entity reference is mapped on this column. Any value is accepted here, unlike
			' the BI_ keys that have a reference.
			If (Me._BI_CountryGraduate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_CountryGraduate = value
				Me.SendPropertyChanged("BI_CountryGraduate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GraduateStartDate", DbType:="NVarChar(250)")>  _
	Public Property GraduateStartDate() As String
		Get
			Return Me._GraduateStartDate
		End Get
		Set
			If (String.Equals(Me._GraduateStartDate, value) = false) Then
				Me.SendPropertyChanging
				Me._GraduateStartDate = value
				Me.SendPropertyChanged("GraduateStartDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Database-generated and NOT NULL. Like FullName, it is never sent on insert or update and
	''' is re-read after both, so assigning it in code has no lasting effect.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FollowCode", AutoSync:=AutoSync.Always, DbType:="Decimal(36,0) NOT NULL", Expression:="[ID]", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property FollowCode() As Decimal
		Get
			' The column expression is [ID]. After an insert reads ID 1042 back, the same refresh
			' sets FollowCode to 1042, and until then it reads 0.
			Return Me._FollowCode
		End Get
		Set
			If ((Me._FollowCode = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._FollowCode = value
				Me.SendPropertyChanged("FollowCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column up to 250 characters; it is not a key of any association in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReferenceId", DbType:="NVarChar(250)")>  _
	Public Property ReferenceId() As String
		Get
			Return Me._ReferenceId
		End Get
		Set
			If (String.Equals(Me._ReferenceId, value) = false) Then
				Me.SendPropertyChanging
				Me._ReferenceId = value
				Me.SendPropertyChanged("ReferenceId")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date-like text, not parsed. PrintDateSecond is a separate column with no link to this one.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateFirst", DbType:="NVarChar(250)")>  _
	Public Property PrintDateFirst() As String
		Get
			Return Me._PrintDateFirst
		End Get
		Set
			If (String.Equals(Me._PrintDateFirst, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintDateFirst = value
				Me.SendPropertyChanged("PrintDateFirst")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateSecond", DbType:="NVarChar(250)")>  _
	Public Property PrintDateSecond() As String
		Get
			Return Me._PrintDateSecond
		End Get
		Set
			If (String.Equals(Me._PrintDateSecond, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintDateSecond = value
				Me.SendPropertyChanged("PrintDateSecond")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt: the value must lie between -32,768 and 32,767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YearConfirm", DbType:="SmallInt")>  _
	Public Property YearConfirm() As System.Nullable(Of Short)
		Get
			Return Me._YearConfirm
		End Get
		Set
			If (Me._YearConfirm.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._YearConfirm = value
				Me.SendPropertyChanged("YearConfirm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityIssu", DbType:="Int")>  _
	Public Property BI_CityIssu() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityIssu
		End Get
		Set
			' No reference is mapped here, unlike BI_City, BI_CityBirth and BI_CityGraduate.
			' Writes are never blocked.
			If (Me._BI_CityIssu.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_CityIssu = value
				Me.SendPropertyChanged("BI_CityIssu")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Double.Equals treats 0.0 and -0.0 as equal, so assigning -0.0 over 0.0 raises nothing. A
	''' Float column keeps binary precision, so a value such as 0.1 is stored as the nearest Double,
	''' not as an exact decimal.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AvarageNo", DbType:="Float")>  _
	Public Property AvarageNo() As System.Nullable(Of Double)
		Get
			Return Me._AvarageNo
		End Get
		Set
			' Equals is used, not =. Assigning NaN over NaN therefore counts as no change, and
			' nothing is raised.
			If (Me._AvarageNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._AvarageNo = value
				Me.SendPropertyChanged("AvarageNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int with no reference, so nothing here checks that the number matches any row
	''' elsewhere.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fixed-length NChar(10), padded the same way as ExpireDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same as Modifier: nullable Int, no reference, any value accepted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fixed-length NChar(10), padded the same way as ExpireDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column up to 250 characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TransferLetterNo", DbType:="NVarChar(250)")>  _
	Public Property TransferLetterNo() As String
		Get
			Return Me._TransferLetterNo
		End Get
		Set
			If (String.Equals(Me._TransferLetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._TransferLetterNo = value
				Me.SendPropertyChanged("TransferLetterNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TransferLetterDate", DbType:="NVarChar(250)")>  _
	Public Property TransferLetterDate() As String
		Get
			Return Me._TransferLetterDate
		End Get
		Set
			If (String.Equals(Me._TransferLetterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._TransferLetterDate = value
				Me.SendPropertyChanged("TransferLetterDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,0): whole numbers of up to 18 digits. Any fraction has no place in the
	''' column. No reference is mapped on it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCorePayment", DbType:="Decimal(18,0)")>  _
	Public Property MemberCorePayment() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCorePayment
		End Get
		Set
			' Nullable Decimal Equals compares values and ignores scale: assigning 100.00 over 100
			' raises nothing and leaves the field as 100.
			If (Me._MemberCorePayment.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCorePayment = value
				Me.SendPropertyChanged("MemberCorePayment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixPayInfo", DbType:="NVarChar(250)")>  _
	Public Property FixPayInfo() As String
		Get
			Return Me._FixPayInfo
		End Get
		Set
			If (String.Equals(Me._FixPayInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._FixPayInfo = value
				Me.SendPropertyChanged("FixPayInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text up to 250 characters; no fixed set of values is checked here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestType", DbType:="NVarChar(250)")>  _
	Public Property RequestType() As String
		Get
			Return Me._RequestType
		End Get
		Set
			If (String.Equals(Me._RequestType, value) = false) Then
				Me.SendPropertyChanging
				Me._RequestType = value
				Me.SendPropertyChanged("RequestType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeliverDateTime", DbType:="NVarChar(250)")>  _
	Public Property DeliverDateTime() As String
		Get
			Return Me._DeliverDateTime
		End Get
		Set
			If (String.Equals(Me._DeliverDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._DeliverDateTime = value
				Me.SendPropertyChanged("DeliverDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain text column; it has no association.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESNo", DbType:="NVarChar(250)")>  _
	Public Property ESNo() As String
		Get
			Return Me._ESNo
		End Get
		Set
			If (String.Equals(Me._ESNo, value) = false) Then
				Me.SendPropertyChanging
				Me._ESNo = value
				Me.SendPropertyChanged("ESNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt, so the value must lie between -32,768 and 32,767. Unlike the other MW_ keys, it
	''' has no entity reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreGroupType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreGroupType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreGroupType
		End Get
		Set
			' No reference is mapped on this column, so no
			' ForeignKeyReferenceAlreadyHasValueException can come from this setter.
			If (Me._MW_MemberCoreGroupType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCoreGroupType = value
				Me.SendPropertyChanged("MW_MemberCoreGroupType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First of the From columns that end the scalar list. Each is an independent NVarChar(250)
	''' with the same setter pattern and no link to any other column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromProvinve", DbType:="NVarChar(250)")>  _
	Public Property FromProvinve() As String
		Get
			Return Me._FromProvinve
		End Get
		Set
			If (String.Equals(Me._FromProvinve, value) = false) Then
				Me.SendPropertyChanging
				Me._FromProvinve = value
				Me.SendPropertyChanged("FromProvinve")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromESNO", DbType:="NVarChar(250)")>  _
	Public Property FromESNO() As String
		Get
			Return Me._FromESNO
		End Get
		Set
			If (String.Equals(Me._FromESNO, value) = false) Then
				Me.SendPropertyChanging
				Me._FromESNO = value
				Me.SendPropertyChanged("FromESNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromTransferDate", DbType:="NVarChar(250)")>  _
	Public Property FromTransferDate() As String
		Get
			Return Me._FromTransferDate
		End Get
		Set
			If (String.Equals(Me._FromTransferDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromTransferDate = value
				Me.SendPropertyChanged("FromTransferDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date-like text in NVarChar(250); it is not parsed and not compared with FromTransferDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromIssueLicDate", DbType:="NVarChar(250)")>  _
	Public Property FromIssueLicDate() As String
		Get
			Return Me._FromIssueLicDate
		End Get
		Set
			If (String.Equals(Me._FromIssueLicDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromIssueLicDate = value
				Me.SendPropertyChanged("FromIssueLicDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromLICNO", DbType:="NVarChar(250)")>  _
	Public Property FromLICNO() As String
		Get
			Return Me._FromLICNO
		End Get
		Set
			If (String.Equals(Me._FromLICNO, value) = false) Then
				Me.SendPropertyChanging
				Me._FromLICNO = value
				Me.SendPropertyChanged("FromLICNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Another independent NVarChar(250) From column; it is not tied to FromPayeNezarat or
	''' FromPayeEjra.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromPayeTarah", DbType:="NVarChar(250)")>  _
	Public Property FromPayeTarah() As String
		Get
			Return Me._FromPayeTarah
		End Get
		Set
			If (String.Equals(Me._FromPayeTarah, value) = false) Then
				Me.SendPropertyChanging
				Me._FromPayeTarah = value
				Me.SendPropertyChanged("FromPayeTarah")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromPayeNezarat", DbType:="NVarChar(250)")>  _
	Public Property FromPayeNezarat() As String
		Get
			Return Me._FromPayeNezarat
		End Get
		Set
			If (String.Equals(Me._FromPayeNezarat, value) = false) Then
				Me.SendPropertyChanging
				Me._FromPayeNezarat = value
				Me.SendPropertyChanged("FromPayeNezarat")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last mapped scalar column. The association properties follow.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromPayeEjra", DbType:="NVarChar(250)")>  _
	Public Property FromPayeEjra() As String
		Get
			Return Me._FromPayeEjra
		End Get
		Set
			If (String.Equals(Me._FromPayeEjra, value) = false) Then
				Me.SendPropertyChanging
				Me._FromPayeEjra = value
				Me.SendPropertyChanged("FromPayeEjra")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children whose MemberProfile column equals this profile's ID. Assigning Nothing or an
	''' empty list empties the set rather than removing it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
		Get
			' Returns the same set instance for the life of the object. On a profile loaded by a
			' DataContext with deferred loading, enumerating it may query the child rows.
			Return Me._MemberCoreProfileEducationLogs
		End Get
		Set
			' Assign replaces the contents of the existing set rather than swapping in another
			' set. The callbacks wired in the constructor stay attached and run for the items
			' added and removed.
			Me._MemberCoreProfileEducationLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileFile", Storage:="_MemberProfileFiles", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileFiles() As EntitySet(Of MemberProfileFile)
		Get
			Return Me._MemberProfileFiles
		End Get
		Set
			' Assign clears the current contents and adds the given items. The detach callback
			' runs for each item removed and the attach callback for each item added, so each
			' child's link is updated as well.
			Me._MemberProfileFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileLetter", Storage:="_MemberProfileLetters", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileLetters() As EntitySet(Of MemberProfileLetter)
		Get
			Return Me._MemberProfileLetters
		End Get
		Set
			' Same Assign behaviour: the letters set itself is never swapped out.
			Me._MemberProfileLetters.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfilePayment", Storage:="_MemberProfilePayments", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfilePayments() As EntitySet(Of MemberProfilePayment)
		Get
			Return Me._MemberProfilePayments
		End Get
		Set
			' Profile payments keyed by this profile's ID; this set is separate from
			' MemberCorePayments.
			Me._MemberProfilePayments.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileTask", Storage:="_MemberProfileTasks", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileTasks() As EntitySet(Of MemberProfileTask)
		Get
			Return Me._MemberProfileTasks
		End Get
		Set
			' Replaces the task contents through the set's own callbacks.
			Me._MemberProfileTasks.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCorePayment", Storage:="_MemberCorePayments", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberCorePayments() As EntitySet(Of MemberCorePayment)
		Get
			Return Me._MemberCorePayments
		End Get
		Set
			' Children here match on ThisKey ID, this profile's own key, and do not involve the
			' MemberCore key column.
			Me._MemberCorePayments.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
		Get
			Return Me._MemberCoreTariffSanads
		End Get
		Set
			' Same Assign pattern; removed items pass through detach_MemberCoreTariffSanads.
			Me._MemberCoreTariffSanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileSanadDetail", Storage:="_MemberProfileSanadDetails", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileSanadDetails() As EntitySet(Of MemberProfileSanadDetail)
		Get
			Return Me._MemberProfileSanadDetails
		End Get
		Set
			' Same Assign pattern, applied to the sanad detail set.
			Me._MemberProfileSanadDetails.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileCourse", Storage:="_MemberProfileCourses", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileCourses() As EntitySet(Of MemberProfileCourse)
		Get
			Return Me._MemberProfileCourses
		End Get
		Set
			' Same Assign pattern, applied to courses.
			Me._MemberProfileCourses.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileEvent", Storage:="_MemberProfileEvents", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberProfileEvents() As EntitySet(Of MemberProfileEvent)
		Get
			Return Me._MemberProfileEvents
		End Get
		Set
			' Same Assign pattern, applied to events.
			Me._MemberProfileEvents.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="MemberProfile")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			' Last of the eleven child sets; like the others it keeps its original instance and
			' callbacks.
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' City reference behind the BI_City key, paired with the city's MemberProfiles list.
	''' BI_City2 and BI_City3 point at the same table but use MemberProfiles1 and
	''' MemberProfiles2, so each link must add to and remove from its own list only.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberProfile", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			' On a new profile this is Nothing until assigned. On a profile loaded with deferred
			' loading, reading it can query the city by the BI_City key and marks the reference as
			' loaded.
			Return Me._BI_City1.Entity
		End Get
		Set
			' Read before any test, so on a tracked profile this line alone can load the old city
			' and mark the reference as loaded.
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' This runs when a different city is given, or when the reference was never loaded
			' or assigned. In the second case even a Nothing assignment goes through and marks
			' the reference as assigned, which from then on blocks direct writes to BI_City.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				' Worked example: city A (ID 5) replaced by city B (ID 9). Changing fires, the
				' reference is cleared, the profile leaves A.MemberProfiles, the reference becomes
				' B, the profile joins B.MemberProfiles, the key becomes 9, and Changed fires with
				' "BI_City1".
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before this profile leaves the old city's list.
					' If that list's callback then sets this property back to Nothing, the
					' check above finds no change, so the two setters do not keep calling each
					' other.
					Me._BI_City1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If (Not (value) Is Nothing) Then
					' The profile joins the new city's list before the key is copied, so any
					' callback run by Add still sees the old key value.
					value.MemberProfiles.Add(Me)
					' The key field is written directly. Going through the BI_City setter
					' would throw, because this reference now has an assigned value.
					Me._BI_City = value.ID
				Else
					' Assigning Nothing leaves the BI_City key null, not 0.
					Me._BI_City = New Nullable(Of Integer)()
				End If
				' Only the reference name is raised here. Handlers bound to BI_City get no
				' event when the key changes through this path.
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' City reference behind BI_CityBirth, paired with the city's MemberProfiles1 list. The
	''' setter follows the same order as BI_City1: clear, remove, assign, add, then copy the
	''' key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberProfile1", Storage:="_BI_City2", ThisKey:="BI_CityBirth", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City2() As BI_City
		Get
			Return Me._BI_City2.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City2.Entity
			' Same test as BI_City1. Reference identity, not equal IDs, decides whether anything
			' happens.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City2.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_City2.Entity = Nothing
					' MemberProfiles1, not MemberProfiles: removing from the other list would
					' leave this profile listed under the old birth city.
					previousValue.MemberProfiles1.Remove(Me)
				End If
				Me._BI_City2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles1.Add(Me)
					' Copies the city's ID into BI_CityBirth, the ThisKey of this association. The
					' birth-city column is written here, never the BI_City column.
					Me._BI_CityBirth = value.ID
				Else
					Me._BI_CityBirth = New Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("BI_City2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' City reference behind BI_CityGraduate, paired with the city's MemberProfiles2 list.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberProfile2", Storage:="_BI_City3", ThisKey:="BI_CityGraduate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City3() As BI_City
		Get
			Return Me._BI_City3.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City3.Entity
			' Assigning the same instance that is already loaded stops here with no events.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City3.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_City3.Entity = Nothing
					previousValue.MemberProfiles2.Remove(Me)
				End If
				Me._BI_City3.Entity = value
				If (Not (value) Is Nothing) Then
					' MemberProfiles2 is the list that goes with the graduate-city key; the other
					' two city lists are untouched here.
					value.MemberProfiles2.Add(Me)
					Me._BI_CityGraduate = value.ID
				Else
					Me._BI_CityGraduate = New Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("BI_City3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberProfile", Storage:="_BI_EducationDegree1", ThisKey:="BI_EducationDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EducationDegree1() As BI_EducationDegree
		Get
			Return Me._BI_EducationDegree1.Entity
		End Get
		Set
			Dim previousValue As BI_EducationDegree = Me._BI_EducationDegree1.Entity
			' Is compares instances. Two different objects carrying the same ID count as a change,
			' so the reference moves and the key is rewritten with the same number.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_EducationDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_EducationDegree1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._BI_EducationDegree1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._BI_EducationDegree = value.ID
				Else
					' A New Nullable(Of Short)() is a null key, so the column is saved as NULL,
					' not 0.
					Me._BI_EducationDegree = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("BI_EducationDegree1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Religon_MemberProfile", Storage:="_BI_Religon1", ThisKey:="BI_Religon", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Religon1() As BI_Religon
		Get
			Return Me._BI_Religon1.Entity
		End Get
		Set
			Dim previousValue As BI_Religon = Me._BI_Religon1.Entity
			' Same pattern as the city references, for BI_Religon1 and its BI_Religon key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_Religon1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_Religon1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._BI_Religon1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._BI_Religon = value.ID
				Else
					Me._BI_Religon = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("BI_Religon1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ReligonSub_MemberProfile", Storage:="_BI_ReligonSub1", ThisKey:="BI_ReligonSub", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ReligonSub1() As BI_ReligonSub
		Get
			Return Me._BI_ReligonSub1.Entity
		End Get
		Set
			Dim previousValue As BI_ReligonSub = Me._BI_ReligonSub1.Entity
			' Same pattern, for BI_ReligonSub1 and its BI_ReligonSub key. Nothing here relates the
			' chosen sub-entity to BI_Religon1.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_ReligonSub1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ReligonSub1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._BI_ReligonSub1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._BI_ReligonSub = value.ID
				Else
					Me._BI_ReligonSub = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("BI_ReligonSub1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Duty_MemberProfile", Storage:="_MW_Duty1", ThisKey:="MW_Duty", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Duty1() As MW_Duty
		Get
			Return Me._MW_Duty1.Entity
		End Get
		Set
			Dim previousValue As MW_Duty = Me._MW_Duty1.Entity
			' Same pattern, for MW_Duty1 and its MW_Duty key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_Duty1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Duty1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MW_Duty1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._MW_Duty = value.ID
				Else
					Me._MW_Duty = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_Duty1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Gender_MemberProfile", Storage:="_MW_Gender1", ThisKey:="MW_Gender", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Gender1() As MW_Gender
		Get
			Return Me._MW_Gender1.Entity
		End Get
		Set
			Dim previousValue As MW_Gender = Me._MW_Gender1.Entity
			' Worked example on a new profile: MW_Gender is set to 2 while MW_Gender1 was never
			' touched. Assigning Nothing to MW_Gender1 passes this test because the reference has
			' no loaded or assigned value, and the lines below then set the key back to null.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_Gender1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Gender1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MW_Gender1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._MW_Gender = value.ID
				Else
					Me._MW_Gender = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_Gender1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Marital_MemberProfile", Storage:="_MW_Marital1", ThisKey:="MW_Marital", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Marital1() As MW_Marital
		Get
			Return Me._MW_Marital1.Entity
		End Get
		Set
			Dim previousValue As MW_Marital = Me._MW_Marital1.Entity
			' Same pattern, for MW_Marital1 and its MW_Marital key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_Marital1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Marital1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MW_Marital1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._MW_Marital = value.ID
				Else
					Me._MW_Marital = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_Marital1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProfileStatuse_MemberProfile", Storage:="_MW_ProfileStatuse1", ThisKey:="MW_ProfileStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProfileStatuse1() As MW_ProfileStatuse
		Get
			Return Me._MW_ProfileStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_ProfileStatuse = Me._MW_ProfileStatuse1.Entity
			' Same pattern, for MW_ProfileStatuse1 and its MW_ProfileStatuse key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_ProfileStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ProfileStatuse1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MW_ProfileStatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._MW_ProfileStatuse = value.ID
				Else
					Me._MW_ProfileStatuse = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_ProfileStatuse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProfileType_MemberProfile", Storage:="_MW_ProfileType1", ThisKey:="MW_ProfileType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProfileType1() As MW_ProfileType
		Get
			Return Me._MW_ProfileType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProfileType = Me._MW_ProfileType1.Entity
			' Same pattern, for MW_ProfileType1 and its MW_ProfileType key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_ProfileType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ProfileType1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MW_ProfileType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._MW_ProfileType = value.ID
				Else
					Me._MW_ProfileType = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_ProfileType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberProfile", Storage:="_BI_EducationField1", ThisKey:="BI_EducationField", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EducationField1() As BI_EducationField
		Get
			Return Me._BI_EducationField1.Entity
		End Get
		Set
			Dim previousValue As BI_EducationField = Me._BI_EducationField1.Entity
			' Same pattern, for BI_EducationField1 and its BI_EducationField key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_EducationField1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_EducationField1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._BI_EducationField1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					Me._BI_EducationField = value.ID
				Else
					Me._BI_EducationField = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("BI_EducationField1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference behind the MemberCore key. Assigning a MemberCore copies its ID into
	''' MemberCore and adds this profile to its MemberProfiles; Nothing clears both.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberProfile", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' Same pattern. After a MemberCore is assigned, direct writes to the MemberCore key
			' throw, as its setter shows.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberProfiles.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberProfiles.Add(Me)
					' The key copied here is a Decimal, matching the Decimal(36,0) MemberCore
					' column.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL subscribes to this event on entities that implement INotifyPropertyChanging, so
	''' it can record original values only for entities about to change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after each write, carrying the property name; data binding and other listeners use
	''' it.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable. An override that no longer raises this event before writes can leave LINQ
	''' to SQL without the original values, and changes may then go unsaved.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden field VB declares for the PropertyChanging
		' event. It is Nothing while no handler is attached, and the event is then skipped.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' The same shared args object goes out on every call, so handlers cannot tell which
			' property is changing.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Callers pass the property name as a literal string. Overrides that change the name would
	''' break bindings keyed on it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new args object is built per call to carry the name. Reference setters pass
			' the reference name, such as BI_City1, not the name of the key column they also
			' change.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the set when a log is added. Changing is raised first so this profile is
	''' tracked, then the child's MemberProfile1 is pointed at this profile.
	''' </summary>
	Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		' Changing is raised on this profile, whose collection is being altered, before the child
		' is touched.
		Me.SendPropertyChanging
		' Runs for each item added by Add or by Assign, so callers need not set the child's back
		' reference themselves.
		entity.MemberProfile1 = Me
	End Sub
	
	''' <summary>
	''' Called when a log is removed. The child's MemberProfile1 is set to Nothing, so the child
	''' no longer refers to this profile.
	''' </summary>
	Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		' Also runs for each item that Assign drops when it replaces the contents.
		Me.SendPropertyChanging
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same add and remove pattern as the education-log callbacks, applied to files.
	''' </summary>
	Private Sub attach_MemberProfileFiles(ByVal entity As MemberProfileFile)
		Me.SendPropertyChanging
		' Sets the file's MemberProfile1 back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileFiles(ByVal entity As MemberProfileFile)
		Me.SendPropertyChanging
		' Clears the file's back reference to this profile.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to letters.
	''' </summary>
	Private Sub attach_MemberProfileLetters(ByVal entity As MemberProfileLetter)
		Me.SendPropertyChanging
		' Sets the letter's MemberProfile1 back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileLetters(ByVal entity As MemberProfileLetter)
		Me.SendPropertyChanging
		' Clears the letter's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to profile payments. MemberCorePayments below is a separate set
	''' with its own callbacks.
	''' </summary>
	Private Sub attach_MemberProfilePayments(ByVal entity As MemberProfilePayment)
		Me.SendPropertyChanging
		' Sets the profile payment's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfilePayments(ByVal entity As MemberProfilePayment)
		Me.SendPropertyChanging
		' Clears the profile payment's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to tasks.
	''' </summary>
	Private Sub attach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		Me.SendPropertyChanging
		' Sets the task's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		Me.SendPropertyChanging
		' Clears the task's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to MemberCorePayments. This set is unrelated to the scalar
	''' MemberCorePayment column.
	''' </summary>
	Private Sub attach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		' Sets the MemberCorePayment child's back reference to this profile; the scalar
		' MemberCorePayment field is left alone.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		' Clears that child's back reference; the scalar MemberCorePayment field is again
		' untouched.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to MemberCoreTariffSanads.
	''' </summary>
	Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		' Sets the tariff sanad's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		' Clears the tariff sanad's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to MemberProfileSanadDetails.
	''' </summary>
	Private Sub attach_MemberProfileSanadDetails(ByVal entity As MemberProfileSanadDetail)
		Me.SendPropertyChanging
		' Sets the sanad detail's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileSanadDetails(ByVal entity As MemberProfileSanadDetail)
		Me.SendPropertyChanging
		' Clears the sanad detail's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to courses.
	''' </summary>
	Private Sub attach_MemberProfileCourses(ByVal entity As MemberProfileCourse)
		Me.SendPropertyChanging
		' Sets the course's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileCourses(ByVal entity As MemberProfileCourse)
		Me.SendPropertyChanging
		' Clears the course's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to events.
	''' </summary>
	Private Sub attach_MemberProfileEvents(ByVal entity As MemberProfileEvent)
		Me.SendPropertyChanging
		' Sets the event row's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileEvents(ByVal entity As MemberProfileEvent)
		Me.SendPropertyChanging
		' Clears the event row's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern, applied to MemberCoreActivitySanads.
	''' </summary>
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		' Last attach callback; sets the activity sanad's back reference to this profile.
		entity.MemberProfile1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		' Last detach callback; clears the activity sanad's back reference.
		entity.MemberProfile1 = Nothing
	End Sub
	
	''' <summary>
	''' This property has no Column attribute, so LINQ to SQL neither loads nor saves it.
	''' Setting it raises no change events and does not mark the row modified.
	''' </summary>
	Public Property Extra_listOfDtEducation As String
End Class
