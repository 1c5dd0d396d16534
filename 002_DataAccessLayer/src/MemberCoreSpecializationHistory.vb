' Maps one row of the dbo.MemberCoreSpecializationHistory table for LINQ to SQL, with one property
' per column and typed navigation to related rows. Each column setter compares old and new values,
' then raises PropertyChanging before the write and PropertyChanged after it, so a DataContext can
' snapshot the original state and mark the row dirty. Each scalar foreign-key column is paired
' with an EntityRef whose setter rewrites that key and moves this row between parents'
' MemberCoreSpecializationHistories collections. Once a reference is loaded or assigned, its
' scalar key can no longer be set directly. Two EntitySets hold child rows, and their
' attach/detach callbacks point each child's back-reference at this row or clear it.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSpecializationHistory")>  _
Public Class MemberCoreSpecializationHistory
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object is reused for every PropertyChanging event to avoid an
	''' allocation per change; its property name is String.Empty, so handlers of PropertyChanging
	''' cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The identity key is filled in by the database on insert (see the mapping on ID), so it stays
	''' at its default of 0 on a new object until SubmitChanges inserts the row.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' The raw key value for the MemberCore relation; MemberCore1 keeps it in step with
	''' _MemberCore1, and the MemberCore setter refuses to change it once that reference holds a
	''' value.
	''' </summary>
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _BI_IssuingBasic As System.Nullable(Of Short)
	
	Private _MemberCoreLicense As System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _MaxFloor As System.Nullable(Of Integer)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _DefaultCapacity As System.Nullable(Of Integer)
	
	Private _PercentCapacity As System.Nullable(Of Decimal)
	
	Private _MainCapacity As System.Nullable(Of Integer)
	
	Private _LeftCapacity As System.Nullable(Of Integer)
	
	Private _LeftTaskCount As System.Nullable(Of Decimal)
	
	Private _TotalTaskCount As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _AssignDate As String
	
	Private _MemberCoreActivity As System.Nullable(Of Decimal)
	
	Private _EXDate As String
	
	Private _LNO As String
	
	''' <summary>
	''' Child rows whose MemberCoreSpecializationHistory column holds this row's ID; created in the
	''' constructor with callbacks, never replaced afterwards.
	''' </summary>
	Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)
	
	Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)
	
	''' <summary>
	''' Each EntityRef starts empty with HasLoadedOrAssignedValue False; it becomes True when the
	''' DataContext loads the parent or when the matching reference property is assigned, and that
	''' flag is what locks the scalar key setters.
	''' </summary>
	Private _BI_IssuingBasic1 As EntityRef(Of BI_IssuingBasic)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MemberCoreLicense1 As EntityRef(Of MemberCoreLicense)
	
	Private _MemberCoreActivity1 As EntityRef(Of MemberCoreActivity)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
    ''' <summary>
    ''' Builds the tracking containers so that adding or removing a child through either EntitySet
    ''' runs the attach/detach methods below.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
        Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
        ' EntityRef is a structure, so CType(Nothing, ...) gives its default value: no entity and
        ' nothing loaded or assigned.
        Me._BI_IssuingBasic1 = CType(Nothing,EntityRef(Of BI_IssuingBasic))
        Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
        Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
        Me._MemberCoreLicense1 = CType(Nothing,EntityRef(Of MemberCoreLicense))
        Me._MemberCoreActivity1 = CType(Nothing,EntityRef(Of MemberCoreActivity))
        Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
    End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the identity value is read back into _ID through
	''' the Storage field after an insert, bypassing this setter and its change events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
            ' Only a real change raises events; assigning the current value leaves the row
            ' untouched, so it is not marked as modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against a value as
            ' different, so setting Nothing over Nothing is a no-op while Nothing over 5 is a
            ' change.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 is loaded or assigned, the key must be changed through that
                ' reference; changing it here would leave key and reference pointing at different
                ' rows. The exception is thrown before any event or write, so the object is left
                ' as it was.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' PropertyChanging must come before the field write so a change tracker can record
                ' the original value; reversing the order would lose it.
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for BI_IssuingBasic1; the same lock applies once that reference holds a
    ''' value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_IssuingBasic", DbType:="SmallInt")> _
    Public Property BI_IssuingBasic() As System.Nullable(Of Short)
        Get
            Return Me._BI_IssuingBasic
        End Get
        Set
            If (Me._BI_IssuingBasic.Equals(value) = False) Then
                If Me._BI_IssuingBasic1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_IssuingBasic = value
                Me.SendPropertyChanged("BI_IssuingBasic")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for MemberCoreLicense1, guarded the same way as MemberCore.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreLicense", DbType:="Decimal(36,0)")>
    Public Property MemberCoreLicense() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreLicense
        End Get
        Set
            If (Me._MemberCoreLicense.Equals(value) = False) Then
                If Me._MemberCoreLicense1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreLicense = value
                Me.SendPropertyChanged("MemberCoreLicense")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for MW_MemberCourse1; the key is Short here, matching the SmallInt
    ''' column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain column with no related reference, so there is no lock on setting it; only the equality
    ''' check and the two events apply.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")> _
    Public Property MaxFloor() As System.Nullable(Of Integer)
        Get
            Return Me._MaxFloor
        End Get
        Set
            If (Me._MaxFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxFloor = value
                Me.SendPropertyChanged("MaxFloor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for MW_MemberTask1, locked once that reference is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")> _
    Public Property DefaultCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._DefaultCapacity
        End Get
        Set
            If (Me._DefaultCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DefaultCapacity = value
                Me.SendPropertyChanged("DefaultCapacity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most two decimal places and eight digits before the point, while the
    ''' Decimal field has no such limits, so the in-memory value can carry more precision than the
    ''' row will keep.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")> _
    Public Property PercentCapacity() As System.Nullable(Of Decimal)
        Get
            Return Me._PercentCapacity
        End Get
        Set
            If (Me._PercentCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentCapacity = value
                Me.SendPropertyChanged("PercentCapacity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacity", DbType:="Int")> _
    Public Property MainCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._MainCapacity
        End Get
        Set
            If (Me._MainCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainCapacity = value
                Me.SendPropertyChanged("MainCapacity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftCapacity", DbType:="Int")> _
    Public Property LeftCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._LeftCapacity
        End Get
        Set
            If (Me._LeftCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._LeftCapacity = value
                Me.SendPropertyChanged("LeftCapacity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) column; like PercentCapacity, the stored scale is two places whatever this
    ''' field holds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftTaskCount", DbType:="Decimal(18,2)")> _
    Public Property LeftTaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._LeftTaskCount
        End Get
        Set
            If (Me._LeftTaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._LeftTaskCount = value
                Me.SendPropertyChanged("LeftTaskCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalTaskCount", DbType:="Decimal(18,2)")> _
    Public Property TotalTaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._TotalTaskCount
        End Get
        Set
            If (Me._TotalTaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalTaskCount = value
                Me.SendPropertyChanged("TotalTaskCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so values read back from the database come padded with trailing
    ''' spaces to ten characters; comparing them with unpadded strings in code will see a
    ''' difference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' String.Equals here is ordinal and case-sensitive; Nothing equals Nothing, but
            ' Nothing and an empty string count as different, so switching between them marks the
            ' row changed.
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value is held and sent as text of up to 20 characters; nothing in this class parses or
    ''' checks it as a date.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDate", DbType:="NVarChar(20)")> _
    Public Property AssignDate() As String
        Get
            Return Me._AssignDate
        End Get
        Set
            If (String.Equals(Me._AssignDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._AssignDate = value
                Me.SendPropertyChanged("AssignDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for MemberCoreActivity1, locked once that reference is loaded or
    ''' assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivity
        End Get
        Set
            If (Me._MemberCoreActivity.Equals(value) = False) Then
                If Me._MemberCoreActivity1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivity = value
                Me.SendPropertyChanged("MemberCoreActivity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EXDate", DbType:="NVarChar(20)")> _
    Public Property EXDate() As String
        Get
            Return Me._EXDate
        End Get
        Set
            If (String.Equals(Me._EXDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EXDate = value
                Me.SendPropertyChanged("EXDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LNO", DbType:="NVarChar(20)")> _
    Public Property LNO() As String
        Get
            Return Me._LNO
        End Get
        Set
            If (String.Equals(Me._LNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._LNO = value
                Me.SendPropertyChanged("LNO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID and OtherKey MemberCoreSpecializationHistory tie each child's key column to this
    ''' row's identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecializationHistory_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MemberCoreSpecializationHistory")> _
    Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping in a new
            ' EntitySet, so the attach/detach callbacks wired in the constructor stay in effect.
            Me._MemberCoreCompanies.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecializationHistory_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MemberCoreSpecializationHistory")> _
    Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
        Get
            Return Me._MemberCoreSpecializations
        End Get
        Set
            Me._MemberCoreSpecializations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The key column named in ThisKey is the scalar BI_IssuingBasic property, and this setter is
    ''' the only shown code that writes it while the reference holds a value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecializationHistory", Storage:="_BI_IssuingBasic1", ThisKey:="BI_IssuingBasic", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_IssuingBasic1() As BI_IssuingBasic
        Get
            Return Me._BI_IssuingBasic1.Entity
        End Get
        Set
            Dim previousValue As BI_IssuingBasic = Me._BI_IssuingBasic1.Entity
            ' The body runs for a different entity, or for any value while the reference is still
            ' unassigned. On a new object, setting this to Nothing still runs: it marks the
            ' reference as assigned, sets the key to Nothing, and from then on the BI_IssuingBasic
            ' setter throws.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._BI_IssuingBasic1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' The reference is cleared before removing this row from the old parent's
                ' collection. If that removal calls back into this setter, the reference already
                ' reads Nothing and the call finds nothing to change, which avoids an endless
                ' loop.
                If (previousValue Is Nothing) = false Then
                    Me._BI_IssuingBasic1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                ' The new entity is stored before joining its collection for the same reason: a
                ' call back from the parent's Add sees the same entity already assigned and stops.
                Me._BI_IssuingBasic1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    ' The key field is written directly, not through the BI_IssuingBasic property,
                    ' because that setter would now throw. A parent with ID 7 leaves the key at 7.
                    Me._BI_IssuingBasic = value.ID
                Else
                    ' With no parent, the key becomes Nothing so the column is stored as NULL.
                    Me._BI_IssuingBasic = CType(Nothing,Nullable(Of Short))
                End If
                ' The change is reported under the reference's name only, even though the
                ' BI_IssuingBasic key changed as well.
                Me.SendPropertyChanged("BI_IssuingBasic1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MW_MemberCourse row whose ID equals the MW_MemberCourse key; the setter
    ''' follows the same remove, assign and add order as BI_IssuingBasic1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationHistory", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' A first assignment runs even when the value matches, so that the key setter becomes
            ' locked.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing) = false Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    ' The parent's ID is copied into the Short key field, keeping the column and
                    ' the reference consistent.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MW_MemberDegree row matching the MW_MemberDegree key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecializationHistory", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            ' Runs for a different entity or while the reference is still unassigned, as in the
            ' other reference setters.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing) = false Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    ' Writing the field directly avoids the guard in the MW_MemberDegree setter,
                    ' which would throw now that the reference is assigned.
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MW_MemberTask row matching the MW_MemberTask key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreSpecializationHistory", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' Leaving the old parent's collection happens only after the reference is cleared,
                ' so a call back from Remove changes nothing.
                If (previousValue Is Nothing) = false Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MemberCoreLicense row; its key is Decimal, unlike the SmallInt references
    ''' above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreLicense_MemberCoreSpecializationHistory", Storage:="_MemberCoreLicense1", ThisKey:="MemberCoreLicense", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreLicense1() As MemberCoreLicense
        Get
            Return Me._MemberCoreLicense1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreLicense = Me._MemberCoreLicense1.Entity
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MemberCoreLicense1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing) = false Then
                    Me._MemberCoreLicense1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                Me._MemberCoreLicense1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    ' The parent's ID becomes the MemberCoreLicense key, so after SubmitChanges
                    ' the column points at that row.
                    Me._MemberCoreLicense = value.ID
                Else
                    Me._MemberCoreLicense = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreLicense1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MemberCoreActivity row matching the MemberCoreActivity key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreSpecializationHistory", Storage:="_MemberCoreActivity1", ThisKey:="MemberCoreActivity", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreActivity1() As MemberCoreActivity
        Get
            Return Me._MemberCoreActivity1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreActivity = Me._MemberCoreActivity1.Entity
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MemberCoreActivity1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing) = false Then
                    Me._MemberCoreActivity1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                Me._MemberCoreActivity1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    Me._MemberCoreActivity = value.ID
                Else
                    ' Clearing the reference also clears the key, so both read as absent together.
                    Me._MemberCoreActivity = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivity1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the MemberCore row; assigning it is the supported way to change the MemberCore
    ''' key once a parent is loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreSpecializationHistory", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If (Object.Equals(previousValue, value) = false) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing) = false Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreSpecializationHistories.Remove(Me)
                End If
                ' The new parent is stored before Add, so a call back from that collection sees it
                ' already in place.
                Me._MemberCore1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreSpecializationHistories.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
                End If
                ' Listeners bound to the MemberCore key get no event of their own for this key
                ' change.
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any tracked change, always with the shared empty-name args.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a change, carrying the name of the property that changed.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived class can hook every pending change; it raises the event only when
	''' at least one handler is subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new args object is built for each call because, unlike PropertyChanging, this event
	''' carries the property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a MemberCoreCompany is added to MemberCoreCompanies. It raises PropertyChanging on
	''' this parent first, then points the child's MemberCoreSpecializationHistory1 reference at
	''' this row so both sides agree.
	''' </summary>
	Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		Me.SendPropertyChanging
		entity.MemberCoreSpecializationHistory1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a child is removed from the set; clearing the child's reference unlinks it from
	''' this row.
	''' </summary>
	Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		Me.SendPropertyChanging
		entity.MemberCoreSpecializationHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Same linking for MemberCoreSpecialization children: adding one to the set makes this row its
	''' MemberCoreSpecializationHistory1.
	''' </summary>
	Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MemberCoreSpecializationHistory1 = Me
	End Sub
	
	''' <summary>
	''' Removing a MemberCoreSpecialization from the set clears its reference to this row.
	''' </summary>
	Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MemberCoreSpecializationHistory1 = Nothing
	End Sub
End Class
