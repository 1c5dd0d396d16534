' Maps each row of the dbo.BI_TariffGroupProject table to an object for LINQ to SQL, with one
' property per column, six foreign-key references and four child collections. Every column setter
' compares the new value with the stored field, and only when they differ does it raise
' PropertyChanging, write the field, then raise PropertyChanged, so a change tracker can copy the
' row before its first edit. Each foreign-key column is paired with an EntityRef. The scalar key
' can be set only while no related object is loaded or assigned, and setting the reference
' rewrites the key and moves this object between the related objects' BI_TariffGroupProjects sets.
' Child collections are EntitySets whose attach and detach callbacks point each added or removed
' child's BI_TariffGroupProject1 at this object or at Nothing.
Option Strict On
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_TariffGroupProject")>  _
Public Class BI_TariffGroupProject 
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared PropertyChangingEventArgs with an empty property name is reused for every
	''' PropertyChanging raise, so no arguments are allocated per change; listeners learn only that
	''' something on this object is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    ''' <summary>
    ''' Each underscore field is named as Storage in a column or association attribute, so LINQ to
    ''' SQL reads and writes these fields directly when loading rows; the equality checks,
    ''' foreign-key guards and events in the setters run only for changes made through the
    ''' properties.
    ''' </summary>
    Private _ID As Integer
	
	''' <summary>
	''' Raw SmallInt key; when _MW_TariffGroupProjectType1 holds an object, this field equals that
	''' object's ID, which the MW_TariffGroupProjectType1 setter maintains by writing both together.
	''' </summary>
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _MinFloor As System.Nullable(Of Integer)
	
	Private _MaxFloor As System.Nullable(Of Integer)
	
	Private _MinMetraj As System.Nullable(Of Integer)
	
	Private _MaxMetraj As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Dates here are kept as text in NChar(10) columns, a fixed-width type, so SQL Server returns
	''' values shorter than ten characters padded with trailing spaces.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _PricePerMeter As System.Nullable(Of Integer)
	
	Private _PercentForMetraj As System.Nullable(Of Decimal)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _PricePerMeterOther As System.Nullable(Of Integer)
	
	Private _PercentOfSupp As System.Nullable(Of Integer)
	
	Private _BI_ActivityTariffDate As System.Nullable(Of Integer)
	
	Private _ActivityTariffDate As String
	
	Private _BI_ProjectReqType As System.Nullable(Of Integer)
	
	Private _MinHParam As System.Nullable(Of Integer)
	
	Private _MaxHParam As System.Nullable(Of Integer)
	
	Private _MinWParam As System.Nullable(Of Double)
	
	Private _MaxWParam As System.Nullable(Of Double)
	
	Private _MW_CraneInclude As System.Nullable(Of Short)
	
	Private _TaxPercent As System.Nullable(Of Short)
	
	Private _DepthValue As System.Nullable(Of Double)
	
	Private _WidthDefValue As System.Nullable(Of Double)
	
	Private _PricePerInsurance As System.Nullable(Of Integer)
	
	''' <summary>
	''' Children whose BI_TariffGroupProject column holds this row's ID. The four EntitySets are
	''' created once in the constructor and kept for the object's life, because the collection
	''' setters copy items into them with Assign instead of replacing them.
	''' </summary>
	Private _BI_TariffGroupProjectOthers As EntitySet(Of BI_TariffGroupProjectOther)
	
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	Private _OwnerSanads As EntitySet(Of OwnerSanad)
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	''' <summary>
	''' Each EntityRef below holds the related object for the matching scalar key field; its
	''' HasLoadedOrAssignedValue flag is what blocks direct edits to that key.
	''' </summary>
	Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
	
	Private _MW_CraneInclude1 As EntityRef(Of MW_CraneInclude)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _BI_ActivityTariffDate1 As EntityRef(Of BI_ActivityTariffDate)
	
	Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType)
	
	''' <summary>
	''' Wires each EntitySet to its attach and detach handlers so additions and removals update the
	''' child's back reference, and starts every EntityRef empty.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_TariffGroupProjectOthers = New EntitySet(Of BI_TariffGroupProjectOther)(AddressOf Me.attach_BI_TariffGroupProjectOthers, AddressOf Me.detach_BI_TariffGroupProjectOthers)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		Me._OwnerSanads = New EntitySet(Of OwnerSanad)(AddressOf Me.attach_OwnerSanads, AddressOf Me.detach_OwnerSanads)
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		' The default EntityRef holds no entity and reports HasLoadedOrAssignedValue as False,
		' which is what lets the scalar foreign-key setters accept values on a new object.
		Me._BI_ProjectReqType1 = CType(Nothing,EntityRef(Of BI_ProjectReqType))
		Me._MW_CraneInclude1 = CType(Nothing,EntityRef(Of MW_CraneInclude))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._BI_ActivityTariffDate1 = CType(Nothing,EntityRef(Of BI_ActivityTariffDate))
		Me._MW_TariffGroupProjectType1 = CType(Nothing,EntityRef(Of MW_TariffGroupProjectType))
	End Sub
	
    ''' <summary>
    ''' The database generates this identity, so it is not sent on insert; AutoSync.OnInsert makes
    ''' LINQ to SQL copy the generated number back into _ID after the insert is submitted, and a new
    ''' object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
			' Assigning the current value again, for example 7 over 7, raises no events and leaves
			' the change tracker untouched.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._MW_TariffGroupProjectType
        End Get
        Set
			' Nullable Equals treats two empty values as equal and an empty value as unequal to
			' any number, so Nothing over Nothing is skipped while Nothing to 3 counts as a
			' change.
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				' Once the related object has been loaded or assigned, the key may only change
				' through MW_TariffGroupProjectType1, keeping scalar and reference in agreement.
				' Example: after MW_TariffGroupProjectType1 is set to an object whose ID is 2,
				' setting this property to 5 throws, while setting it to 2 fails the inequality
				' test and does nothing.
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				' PropertyChanging fires before the field is written so a listener can still read
				' the old value.
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' NOT NULL in the database with CanBeNull False; the setter itself does not reject Nothing, so
    ''' a missing Description surfaces only when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
			' String.Equals compares ordinally and case-sensitively, so changing only letter case,
			' such as abc to ABC, counts as a change and raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' MinFloor and MaxFloor, like the other Min and Max pairs below, are stored independently; no
    ''' setter checks that a minimum stays at or below its maximum.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinFloor", DbType:="Int")>  _
	Public Property MinFloor() As System.Nullable(Of Integer)
        Get
            Return Me._MinFloor
        End Get
        Set
			If (Me._MinFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinFloor = value
				Me.SendPropertyChanged("MinFloor")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As System.Nullable(Of Integer)
        Get
            Return Me._MaxFloor
        End Get
        Set
			If (Me._MaxFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinMetraj", DbType:="Int")>  _
	Public Property MinMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._MinMetraj
        End Get
        Set
			If (Me._MinMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinMetraj = value
				Me.SendPropertyChanged("MinMetraj")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMetraj", DbType:="Int")>  _
	Public Property MaxMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._MaxMetraj
        End Get
        Set
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
			End If
        End Set
    End Property
	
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
			' A value read back from the NChar(10) column carries its padding, so assigning the
			' same text without the trailing spaces is seen as different and marks the row
			' changed.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
        End Set
    End Property
	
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PricePerMeter", DbType:="Int")>  _
	Public Property PricePerMeter() As System.Nullable(Of Integer)
        Get
            Return Me._PricePerMeter
        End Get
        Set
			If (Me._PricePerMeter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PricePerMeter = value
				Me.SendPropertyChanged("PricePerMeter")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Decimal(18,2) keeps two decimal places, so a value with more digits, such as 12.345, does
    ''' not come back from the database unchanged after a save and reload.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentForMetraj", DbType:="Decimal(18,2)")>  _
	Public Property PercentForMetraj() As System.Nullable(Of Decimal)
        Get
            Return Me._PercentForMetraj
        End Get
        Set
			If (Me._PercentForMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentForMetraj = value
				Me.SendPropertyChanged("PercentForMetraj")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Same guard as MW_TariffGroupProjectType: the key throws
    ''' ForeignKeyReferenceAlreadyHasValueException once MW_MemberTask1 holds a loaded or assigned
    ''' object, so change it through that reference instead.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Key for MW_MemberCourse1; editable directly only while that reference has neither been
    ''' loaded nor assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PricePerMeterOther", DbType:="Int")>  _
	Public Property PricePerMeterOther() As System.Nullable(Of Integer)
        Get
            Return Me._PricePerMeterOther
        End Get
        Set
			If (Me._PricePerMeterOther.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PricePerMeterOther = value
				Me.SendPropertyChanged("PricePerMeterOther")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentOfSupp", DbType:="Int")>  _
	Public Property PercentOfSupp() As System.Nullable(Of Integer)
        Get
            Return Me._PercentOfSupp
        End Get
        Set
			If (Me._PercentOfSupp.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PercentOfSupp = value
				Me.SendPropertyChanged("PercentOfSupp")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Key for BI_ActivityTariffDate1 and separate from the ActivityTariffDate text column;
    ''' editable directly only while BI_ActivityTariffDate1 has neither been loaded nor assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ActivityTariffDate", DbType:="Int")>  _
	Public Property BI_ActivityTariffDate() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ActivityTariffDate
        End Get
        Set
			If (Me._BI_ActivityTariffDate.Equals(value) = false) Then
				If Me._BI_ActivityTariffDate1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ActivityTariffDate = value
				Me.SendPropertyChanged("BI_ActivityTariffDate")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActivityTariffDate", DbType:="NChar(10)")>  _
	Public Property ActivityTariffDate() As String
        Get
            Return Me._ActivityTariffDate
        End Get
        Set
			If (String.Equals(Me._ActivityTariffDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ActivityTariffDate = value
				Me.SendPropertyChanged("ActivityTariffDate")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Key for BI_ProjectReqType1; the same guard applies once that reference holds an object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
	Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
			If (Me._BI_ProjectReqType.Equals(value) = false) Then
				If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ProjectReqType = value
				Me.SendPropertyChanged("BI_ProjectReqType")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinHParam", DbType:="Int")>  _
	Public Property MinHParam() As System.Nullable(Of Integer)
        Get
            Return Me._MinHParam
        End Get
        Set
			If (Me._MinHParam.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinHParam = value
				Me.SendPropertyChanged("MinHParam")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxHParam", DbType:="Int")>  _
	Public Property MaxHParam() As System.Nullable(Of Integer)
        Get
            Return Me._MaxHParam
        End Get
        Set
			If (Me._MaxHParam.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxHParam = value
				Me.SendPropertyChanged("MaxHParam")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Float maps to Double, and Nullable Equals compares exact values, so a computed 0.1 + 0.2 is
    ''' not equal to 0.3 and is treated as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinWParam", DbType:="Float")>  _
	Public Property MinWParam() As System.Nullable(Of Double)
        Get
            Return Me._MinWParam
        End Get
        Set
			If (Me._MinWParam.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinWParam = value
				Me.SendPropertyChanged("MinWParam")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxWParam", DbType:="Float")>  _
	Public Property MaxWParam() As System.Nullable(Of Double)
        Get
            Return Me._MaxWParam
        End Get
        Set
			If (Me._MaxWParam.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxWParam = value
				Me.SendPropertyChanged("MaxWParam")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' Key for MW_CraneInclude1, guarded the same way as the other foreign-key columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_CraneInclude", DbType:="SmallInt")>  _
	Public Property MW_CraneInclude() As System.Nullable(Of Short)
        Get
            Return Me._MW_CraneInclude
        End Get
        Set
			If (Me._MW_CraneInclude.Equals(value) = false) Then
				If Me._MW_CraneInclude1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_CraneInclude = value
				Me.SendPropertyChanged("MW_CraneInclude")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' SmallInt maps to Short, so values outside -32768 to 32767 must be narrowed before reaching
    ''' this property, and Option Strict On makes that conversion explicit in calling code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaxPercent", DbType:="SmallInt")>  _
	Public Property TaxPercent() As System.Nullable(Of Short)
        Get
            Return Me._TaxPercent
        End Get
        Set
			If (Me._TaxPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaxPercent = value
				Me.SendPropertyChanged("TaxPercent")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepthValue", DbType:="Float")>  _
	Public Property DepthValue() As System.Nullable(Of Double)
        Get
            Return Me._DepthValue
        End Get
        Set
			If (Me._DepthValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DepthValue = value
				Me.SendPropertyChanged("DepthValue")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WidthDefValue", DbType:="Float")>  _
	Public Property WidthDefValue() As System.Nullable(Of Double)
        Get
            Return Me._WidthDefValue
        End Get
        Set
			If (Me._WidthDefValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._WidthDefValue = value
				Me.SendPropertyChanged("WidthDefValue")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PricePerInsurance", DbType:="Int")>  _
	Public Property PricePerInsurance() As System.Nullable(Of Integer)
        Get
            Return Me._PricePerInsurance
        End Get
        Set
			If (Me._PricePerInsurance.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PricePerInsurance = value
				Me.SendPropertyChanged("PricePerInsurance")
			End If
        End Set
    End Property
	
    ''' <summary>
    ''' ThisKey ID and OtherKey BI_TariffGroupProject tie each child row's BI_TariffGroupProject
    ''' column to this row's ID. Assign replaces the set's contents with the given items rather than
    ''' the set itself, so the attach and detach callbacks run for items that enter or leave.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupProject_BI_TariffGroupProjectOther", Storage:="_BI_TariffGroupProjectOthers", ThisKey:="ID", OtherKey:="BI_TariffGroupProject")>  _
	Public Property BI_TariffGroupProjectOthers() As EntitySet(Of BI_TariffGroupProjectOther)
        Get
            Return Me._BI_TariffGroupProjectOthers
        End Get
        Set
			Me._BI_TariffGroupProjectOthers.Assign(value)
        End Set
    End Property
	
    ''' <summary>
    ''' Same shape as BI_TariffGroupProjectOthers: children matched on their BI_TariffGroupProject
    ''' column, filled through Assign so attach_MemberCoreTariffSanads and
    ''' detach_MemberCoreTariffSanads keep each child linked.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupProject_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="BI_TariffGroupProject")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get
        Set
			Me._MemberCoreTariffSanads.Assign(value)
        End Set
    End Property
	
    ''' <summary>
    ''' Children matched on their BI_TariffGroupProject column; Assign routes each added or removed
    ''' OwnerSanad through attach_OwnerSanads or detach_OwnerSanads.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupProject_OwnerSanad", Storage:="_OwnerSanads", ThisKey:="ID", OtherKey:="BI_TariffGroupProject")>  _
	Public Property OwnerSanads() As EntitySet(Of OwnerSanad)
        Get
            Return Me._OwnerSanads
        End Get
        Set
			Me._OwnerSanads.Assign(value)
        End Set
    End Property
	
    ''' <summary>
    ''' Children matched on their BI_TariffGroupProject column; Assign routes each change through
    ''' attach_MemberCoreActivityRequests or detach_MemberCoreActivityRequests.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupProject_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="BI_TariffGroupProject")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests
        End Get
        Set
			Me._MemberCoreActivityRequests.Assign(value)
        End Set
    End Property
	
    ''' <summary>
    ''' IsForeignKey marks this row as the one holding the key; setting the reference keeps
    ''' _BI_ProjectReqType equal to the related object's ID and moves this object from the old
    ''' object's BI_TariffGroupProjects set to the new one's.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_BI_TariffGroupProject", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
			Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
			' The body runs when a different object is assigned, or when the same object, Nothing
			' included, is assigned before anything was loaded or assigned; assigning the current
			' object again afterwards does nothing. If the related set's Add or Remove calls back
			' into this setter with the same object, this test ends the loop.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before Remove so that, if removal calls back into
					' this setter with Nothing, the test above sees Nothing replacing Nothing on
					' an assigned reference and returns.
					Me._BI_ProjectReqType1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._BI_ProjectReqType1.Entity = value
				If (Not (value) Is Nothing) Then
					' Example: assigning an object whose ID is 4 puts this object into that
					' object's BI_TariffGroupProjects and leaves _BI_ProjectReqType at 4.
					value.BI_TariffGroupProjects.Add(Me)
					' The key is written straight to the field, not through BI_ProjectReqType,
					' because that property would throw now that the reference holds a value.
					Me._BI_ProjectReqType = value.ID
				Else
					' Assigning Nothing clears the key to an empty nullable, so the column is
					' written as NULL.
					Me._BI_ProjectReqType = CType(Nothing, System.Nullable(Of Integer))
				End If
				' Only the reference property name is announced; no PropertyChanged is raised for
				' BI_ProjectReqType although its field changed.
				Me.SendPropertyChanged("BI_ProjectReqType1")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CraneInclude_BI_TariffGroupProject", Storage:="_MW_CraneInclude1", ThisKey:="MW_CraneInclude", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_CraneInclude1() As MW_CraneInclude
        Get
            Return Me._MW_CraneInclude1.Entity
        End Get
        Set
			' Same steps as BI_ProjectReqType1: detach from the old MW_CraneInclude, attach to the
			' new one, then copy its Short ID into _MW_CraneInclude or clear it when value is
			' Nothing.
			Dim previousValue As MW_CraneInclude = Me._MW_CraneInclude1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_CraneInclude1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Cleared before Remove so a callback into this setter with Nothing finds an
					' unchanged, assigned reference and stops.
					Me._MW_CraneInclude1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._MW_CraneInclude1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupProjects.Add(Me)
					Me._MW_CraneInclude = value.ID
				Else
					Me._MW_CraneInclude = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_CraneInclude1")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_TariffGroupProject", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
			' Same steps as BI_ProjectReqType1 for MW_MemberCourse, keeping _MW_MemberCourse equal
			' to the assigned object's ID or empty when Nothing is assigned.
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupProjects.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BI_TariffGroupProject", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
			' Same steps as BI_ProjectReqType1 for MW_MemberTask; after this setter runs once, the
			' scalar MW_MemberTask property rejects direct changes.
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupProjects.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ActivityTariffDate_BI_TariffGroupProject", Storage:="_BI_ActivityTariffDate1", ThisKey:="BI_ActivityTariffDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ActivityTariffDate1() As BI_ActivityTariffDate
        Get
            Return Me._BI_ActivityTariffDate1.Entity
        End Get
        Set
			' Same steps as BI_ProjectReqType1 for BI_ActivityTariffDate; the Integer ID is copied
			' into _BI_ActivityTariffDate, leaving the ActivityTariffDate text column untouched.
			Dim previousValue As BI_ActivityTariffDate = Me._BI_ActivityTariffDate1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_ActivityTariffDate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ActivityTariffDate1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._BI_ActivityTariffDate1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupProjects.Add(Me)
					Me._BI_ActivityTariffDate = value.ID
				Else
					Me._BI_ActivityTariffDate = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ActivityTariffDate1")
			End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TariffGroupProject", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
        Get
            Return Me._MW_TariffGroupProjectType1.Entity
        End Get
        Set
			' Same steps as BI_ProjectReqType1 for MW_TariffGroupProjectType; example: switching
			' from an object with ID 1 to one with ID 3 removes this object from the first set,
			' adds it to the second and sets the key to 3.
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.BI_TariffGroupProjects.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupProjects.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
			End If
        End Set
    End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the delegate behind the PropertyChanging event; it is Nothing when
	''' no handler is attached, and then no event is raised. Overridable, so a subclass can add work
	''' before any change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' The Nothing check skips creating a PropertyChangedEventArgs when no handler is attached;
	''' otherwise each raise allocates new arguments carrying the property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(  ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the _BI_TariffGroupProjectOthers EntitySet when an item is added; PropertyChanging
	''' fires first so this parent is marked as changing, then the child's BI_TariffGroupProject1 is
	''' pointed here so both sides agree.
	''' </summary>
	Private Sub attach_BI_TariffGroupProjectOthers(  ByVal entity As BI_TariffGroupProjectOther)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Me
	End Sub
	
	''' <summary>
	''' Called when an item leaves the set, including during Assign; setting the child's
	''' BI_TariffGroupProject1 to Nothing unlinks it from this parent.
	''' </summary>
	Private Sub detach_BI_TariffGroupProjectOthers(  ByVal entity As BI_TariffGroupProjectOther)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for _MemberCoreTariffSanads, following the same order: announce the change
	''' here, then point the child back at this object.
	''' </summary>
	Private Sub attach_MemberCoreTariffSanads(  ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for _MemberCoreTariffSanads; the child's BI_TariffGroupProject1 is cleared
	''' after this object announces the change.
	''' </summary>
	Private Sub detach_MemberCoreTariffSanads(  ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for _OwnerSanads; the child's BI_TariffGroupProject1 is set to this object.
	''' </summary>
	Private Sub attach_OwnerSanads(  ByVal entity As OwnerSanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for _OwnerSanads; the child's back reference is set to Nothing.
	''' </summary>
	Private Sub detach_OwnerSanads(  ByVal entity As OwnerSanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for _MemberCoreActivityRequests; the child's BI_TariffGroupProject1 is set
	''' to this object after PropertyChanging fires.
	''' </summary>
	Private Sub attach_MemberCoreActivityRequests(  ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for _MemberCoreActivityRequests; clears the child's BI_TariffGroupProject1
	''' after announcing the change.
	''' </summary>
	Private Sub detach_MemberCoreActivityRequests(  ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.BI_TariffGroupProject1 = Nothing
	End Sub
	
End Class
