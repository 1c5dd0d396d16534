' Maps one row of dbo.MemberCoreCompany for LINQ to SQL. Each column property writes a private
' backing field, and only when the new value differs it raises PropertyChanging before the write
' and PropertyChanged after it, so a DataContext can snapshot and track the row. Nullable key
' columns are paired with EntityRef associations, and the association setters keep both sides
' consistent by moving this object between parent collections and copying the parent's ID into the
' key field. The scalar key setters refuse a change once the matching reference is loaded or
' assigned, so from then on keys change only through the association setters. Child
' MemberCoreProperty rows live in an EntitySet whose attach and detach callbacks set their back
' reference, while the two Extra_ properties sit outside the mapping entirely.
Option Strict Off
Option Explicit On
''' <summary>
''' The mapping reads this table name together with the Column and Association attributes below to
''' build its SQL, so these names must match the database schema.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreCompany")> _
Public Class MemberCoreCompany
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' One instance is shared by every object and every property, because the PropertyName is
    ''' empty. Listeners learn only that something on the sender is about to change, not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' Stays at 0 on a new object until an insert stores the database-generated identity back into
    ''' it, as set up by the AutoSync option on ID.
    ''' </summary>
    Private _ID As Decimal
    ''' <summary>
    ''' This field and the other nullable key fields hold the raw ID of an associated row, while the
    ''' matching EntityRef fields below hold the object. The association setters write both, and the
    ''' scalar setters write only this.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    Private _MemberCorePersonel As System.Nullable(Of Decimal)
    Private _MemberCoreSpecializationHistory As System.Nullable(Of Decimal)
    Private _MW_MemberTask As System.Nullable(Of Short)
    Private _MW_MemberCourse As System.Nullable(Of Short)
    Private _MW_MemberDegree As System.Nullable(Of Short)
    Private _RegisterCapacity As System.Nullable(Of Integer)
    Private _EffectCoff As System.Nullable(Of Decimal)
    Private _FinalCapacity As System.Nullable(Of Decimal)
    Private _TaskCount As System.Nullable(Of Decimal)
    ''' <summary>
    ''' The date fields are plain strings in fixed-width NChar(10) columns, so no date parsing or
    ''' validation happens at this level.
    ''' </summary>
    Private _AssignDate As String
    Private _UnAssignDate As String
    Private _MW_MemberCompanyActive As System.Nullable(Of Short)
    Private _MemberShipESNo As String
    Private _TotalCapacityAfterPercent As System.Nullable(Of Decimal)
    Private _ReplaceMemberCoreCompanyID As System.Nullable(Of Decimal)
    Private _BI_MemberCompanyType As System.Nullable(Of Integer)
    Private _EffectCoffOfMemberBefore As System.Nullable(Of Decimal)
    Private _CreatedDate As String
    Private _Modifier As System.Nullable(Of Integer)
    Private _ModifiedDate As String
    Private _Creator As System.Nullable(Of Integer)
    ''' <summary>
    ''' Holds the child MemberCoreProperty rows whose MemberCoreCompany column matches this ID. It
    ''' is created once in the constructor and never replaced, only refilled.
    ''' </summary>
    Private _MemberCoreProperties As System.Data.Linq.EntitySet(Of MemberCoreProperty)
    ''' <summary>
    ''' Each EntityRef holds one parent object. HasLoadedOrAssignedValue becomes true once the
    ''' parent is loaded or assigned, and that flag is what locks the matching scalar key setter.
    ''' </summary>
    Private _BI_MemberCompanyType1 As System.Data.Linq.EntityRef(Of BI_MemberCompanyType)
    Private _MW_MemberCompanyActive1 As System.Data.Linq.EntityRef(Of MW_MemberCompanyActive)
    Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)
    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)
    Private _MW_MemberDegree1 As System.Data.Linq.EntityRef(Of MW_MemberDegree)
    Private _MemberCoreSpecializationHistory1 As System.Data.Linq.EntityRef(Of MemberCoreSpecializationHistory)
    ''' <summary>
    ''' Two references point at MemberCore. This one follows the MemberCore column and joins
    ''' MemberCore.MemberCoreCompanies, and _MemberCore2 follows MemberCorePersonel and joins
    ''' MemberCoreCompanies1.
    ''' </summary>
    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
    Private _MemberCore2 As System.Data.Linq.EntityRef(Of MemberCore)
    ''' <summary>
    ''' Neither Extra_ field has a mapping attribute, so they are never loaded from or saved to the
    ''' table.
    ''' </summary>
    Private _Extra_MemberShipESNo As String
    Private _Extra_Description As String
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Builds every association holder up front so getters and setters never meet Nothing. The
    ''' EntitySet gets the attach and detach callbacks that run for each child added to or removed
    ''' from it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MemberCoreProperties = New System.Data.Linq.EntitySet(Of MemberCoreProperty)(AddressOf Me.attach_MemberCoreProperties, AddressOf Me.detach_MemberCoreProperties)
        Me._BI_MemberCompanyType1 = New System.Data.Linq.EntityRef(Of BI_MemberCompanyType)
        Me._MW_MemberCompanyActive1 = New System.Data.Linq.EntityRef(Of MW_MemberCompanyActive)
        Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)
        Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)
        Me._MW_MemberDegree1 = New System.Data.Linq.EntityRef(Of MW_MemberDegree)
        Me._MemberCoreSpecializationHistory1 = New System.Data.Linq.EntityRef(Of MemberCoreSpecializationHistory)
        Me._MemberCore1 = New System.Data.Linq.EntityRef(Of MemberCore)
        Me._MemberCore2 = New System.Data.Linq.EntityRef(Of MemberCore)
    End Sub
    ''' <summary>
    ''' IsDbGenerated keeps ID out of the INSERT statement, and AutoSync.OnInsert copies the
    ''' generated value into _ID after the insert. For example, a new object reads 0 here before
    ''' SubmitChanges and the new identity afterwards.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the value already held raises no events, so a DataContext does not count
            ' it as a modification.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing is
            ' a no-op. Nothing compared with 0 is unequal, so that change does raise events.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 has been read or assigned, this key can no longer be changed
                ' directly. For example, after MemberCore1 is set to a parent with ID 7, setting
                ' MemberCore to 8 throws and leaves 7 in place.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCorePersonel", DbType:="Decimal(36,0)")> _
    Public Property MemberCorePersonel() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCorePersonel
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCorePersonel.Equals(value) = False) Then
                ' This column is guarded by _MemberCore2, not by a reference named after it,
                ' because the MemberCore2 association is the one keyed on MemberCorePersonel.
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCorePersonel = value
                Me.SendPropertyChanged("MemberCorePersonel")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecializationHistory", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecializationHistory() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecializationHistory
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecializationHistory.Equals(value) = False) Then
                ' This key and the three SmallInt keys that follow use the same lock, each tied to
                ' the EntityRef with the same name plus the suffix 1.
                If Me._MemberCoreSpecializationHistory1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecializationHistory = value
                Me.SendPropertyChanged("MemberCoreSpecializationHistory")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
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
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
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
        Set(ByVal value As System.Nullable(Of Short))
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
    ''' This column has no association, so unlike the key columns it can be changed at any time
    ''' without a guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterCapacity", DbType:="Int")> _
    Public Property RegisterCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._RegisterCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._RegisterCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RegisterCapacity = value
                Me.SendPropertyChanged("RegisterCapacity")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The column keeps two decimal places, so a value such as 1.255 is stored with only two
    ''' fractional digits.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EffectCoff", DbType:="Decimal(10,2)")> _
    Public Property EffectCoff() As System.Nullable(Of Decimal)
        Get
            Return Me._EffectCoff
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._EffectCoff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EffectCoff = value
                Me.SendPropertyChanged("EffectCoff")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Decimal(10,0) stores no fractional digits, so a value such as 12.6 held here will not come
    ''' back from the database with its fraction.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalCapacity", DbType:="Decimal(10,0)")> _
    Public Property FinalCapacity() As System.Nullable(Of Decimal)
        Get
            Return _FinalCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._FinalCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalCapacity = value
                Me.SendPropertyChanged("FinalCapacity")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This column allows 18 digits with two after the point, which is wider than the other
    ''' capacity columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskCount", DbType:="Decimal(18,2)")> _
    Public Property TaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._TaskCount
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._TaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TaskCount = value
                Me.SendPropertyChanged("TaskCount")
            End If
        End Set
    End Property
    ''' <summary>
    ''' NChar(10) is fixed width, so a shorter string read back from the database arrives padded
    ''' with trailing spaces to 10 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDate", DbType:="NChar(10)")> _
    Public Property AssignDate() As String
        Get
            Return Me._AssignDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing, and it
            ' compares ordinally. Nothing against an empty string, or "x" against "x ", counts as
            ' a change and raises events.
            If (String.Equals(Me._AssignDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._AssignDate = value
                Me.SendPropertyChanged("AssignDate")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnAssignDate", DbType:="NChar(10)")> _
    Public Property UnAssignDate() As String
        Get
            Return Me._UnAssignDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UnAssignDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnAssignDate = value
                Me.SendPropertyChanged("UnAssignDate")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCompanyActive", DbType:="SmallInt")> _
    Public Property MW_MemberCompanyActive() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCompanyActive
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCompanyActive.Equals(value) = False) Then
                ' Like the other key columns, this one is locked once MW_MemberCompanyActive1 has
                ' been read or assigned, and it must then be changed through that association.
                If Me._MW_MemberCompanyActive1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCompanyActive = value
                Me.SendPropertyChanged("MW_MemberCompanyActive")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike the NChar date columns, NVarChar(250) is variable length, so stored text is not
    ''' padded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")> _
    Public Property MemberShipESNo() As String
        Get
            Return Me._MemberShipESNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MemberShipESNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberShipESNo = value
                Me.SendPropertyChanged("MemberShipESNo")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalCapacityAfterPercent", DbType:="Decimal(10,0)")> _
    Public Property TotalCapacityAfterPercent() As System.Nullable(Of Decimal)
        Get
            Return Me._TotalCapacityAfterPercent
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._TotalCapacityAfterPercent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalCapacityAfterPercent = value
                Me.SendPropertyChanged("TotalCapacityAfterPercent")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Although this looks like a row reference, no association or lock is attached to it here. Any
    ''' value is accepted and is written as a plain number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReplaceMemberCoreCompanyID", DbType:="Decimal(36,0)")> _
    Public Property ReplaceMemberCoreCompanyID() As System.Nullable(Of Decimal)
        Get
            Return Me._ReplaceMemberCoreCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ReplaceMemberCoreCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ReplaceMemberCoreCompanyID = value
                Me.SendPropertyChanged("ReplaceMemberCoreCompanyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This key is locked by BI_MemberCompanyType1 in the same way as the other key columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCompanyType", DbType:="Int")> _
    Public Property BI_MemberCompanyType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberCompanyType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_MemberCompanyType.Equals(value) = False) Then
                If Me._BI_MemberCompanyType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_MemberCompanyType = value
                Me.SendPropertyChanged("BI_MemberCompanyType")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This column has the same two-decimal precision as EffectCoff and is written independently of
    ''' it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EffectCoffOfMemberBefore", DbType:="Decimal(10,2)")> _
    Public Property EffectCoffOfMemberBefore() As System.Nullable(Of Decimal)
        Get
            Return Me._EffectCoffOfMemberBefore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._EffectCoffOfMemberBefore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EffectCoffOfMemberBefore = value
                Me.SendPropertyChanged("EffectCoffOfMemberBefore")
            End If
        End Set
    End Property
    ''' <summary>
    ''' CreatedDate and ModifiedDate are NChar(10) strings like AssignDate. Nothing in this class
    ''' fills them or Creator and Modifier automatically.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are plain integers with no association, so no object reference is kept
    ''' for them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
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
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the one-to-many side: the children are the MemberCoreProperty rows whose
    ''' MemberCoreCompany column equals this ID, and this object holds no foreign key for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreCompany_MemberCoreProperty", Storage:="_MemberCoreProperties", ThisKey:="ID", OtherKey:="MemberCoreCompany")> _
    Public Property MemberCoreProperties() As System.Data.Linq.EntitySet(Of MemberCoreProperty)
        Get
            Return Me._MemberCoreProperties
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of MemberCoreProperty))
            ' Assign refills the existing set instead of replacing it. Each child removed or added
            ' passes through the detach or attach callback below, so back references stay in step.
            Me._MemberCoreProperties.Assign(value)
        End Set
    End Property
    ''' <summary>
    ''' IsForeignKey marks this side as the holder of the key. BI_MemberCompanyType stores the
    ''' parent's ID and BI_MemberCompanyType1 stores the parent object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCompanyType_MemberCoreCompany", Storage:="_BI_MemberCompanyType1", ThisKey:="BI_MemberCompanyType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_MemberCompanyType1() As BI_MemberCompanyType
        Get
            ' Reading Entity on an EntityRef can trigger a deferred load when the object is
            ' attached to a DataContext that allows deferred loading.
            Return Me._BI_MemberCompanyType1.Entity
        End Get
        Set(ByVal value As BI_MemberCompanyType)
            Dim previousValue As BI_MemberCompanyType = Me._BI_MemberCompanyType1.Entity
            ' The body runs when the parent differs, or when the reference has never been loaded
            ' or assigned. So assigning Nothing to an untouched reference still marks it assigned
            ' and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_MemberCompanyType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old parent is detached first. Entity is cleared before Remove, so if the
                ' parent's collection calls back into this setter, that call finds Nothing on both
                ' sides and returns.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_MemberCompanyType1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                ' Entity is set before Add for the same reason: a call back from the parent's
                ' collection finds the value already in place and does nothing.
                Me._BI_MemberCompanyType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    ' The key is written to the field, not through the BI_MemberCompanyType
                    ' property, because that setter would now throw. No separate change event is
                    ' raised for the key column. For example, a parent with ID 3 leaves 3 in the
                    ' field.
                    Me._BI_MemberCompanyType = value.ID
                Else
                    ' Clearing the parent also empties the key, so the saved row gets a NULL in
                    ' this column.
                    Me._BI_MemberCompanyType = Nothing
                End If
                Me.SendPropertyChanged("BI_MemberCompanyType1")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This setter and the ones that follow repeat the same unlink, link and key-copy steps, each
    ''' against its own EntityRef, key field and parent collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCompanyActive_MemberCoreCompany", Storage:="_MW_MemberCompanyActive1", ThisKey:="MW_MemberCompanyActive", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCompanyActive1() As MW_MemberCompanyActive
        Get
            Return Me._MW_MemberCompanyActive1.Entity
        End Get
        Set(ByVal value As MW_MemberCompanyActive)
            Dim previousValue As MW_MemberCompanyActive = Me._MW_MemberCompanyActive1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCompanyActive1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCompanyActive1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MW_MemberCompanyActive1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    ' With Option Strict Off, the parent's ID is converted implicitly when it is
                    ' stored in the Short key field.
                    Me._MW_MemberCompanyActive = value.ID
                Else
                    Me._MW_MemberCompanyActive = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCompanyActive1")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreCompany", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreCompany", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreCompany", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(ByVal value As MW_MemberDegree)
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecializationHistory_MemberCoreCompany", Storage:="_MemberCoreSpecializationHistory1", ThisKey:="MemberCoreSpecializationHistory", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecializationHistory1() As MemberCoreSpecializationHistory
        Get
            Return Me._MemberCoreSpecializationHistory1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecializationHistory)
            Dim previousValue As MemberCoreSpecializationHistory = Me._MemberCoreSpecializationHistory1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreSpecializationHistory1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreSpecializationHistory1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MemberCoreSpecializationHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    Me._MemberCoreSpecializationHistory = value.ID
                Else
                    Me._MemberCoreSpecializationHistory = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreSpecializationHistory1")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This association links through the MemberCore column and updates the parent's
    ''' MemberCoreCompanies collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreCompany", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreCompanies.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is a second association to the same parent type. It uses MemberCorePersonel and the
    ''' parent's MemberCoreCompanies1 collection, so one object can appear under two MemberCore
    ''' rows, or twice under the same one, through different columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreCompany1", Storage:="_MemberCore2", ThisKey:="MemberCorePersonel", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore2() As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore2.Entity = Nothing
                    ' The old parent's MemberCoreCompanies1 collection is used here, not
                    ' MemberCoreCompanies, so unlinking this reference leaves the MemberCore1 link
                    ' untouched.
                    previousValue.MemberCoreCompanies1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreCompanies1.Add(Me)
                    Me._MemberCorePersonel = value.ID
                Else
                    Me._MemberCorePersonel = Nothing
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Every setter calls this before it writes, so a subscriber such as a DataContext change
    ''' tracker can copy the original values first. Writing before this call would lose the original
    ''' state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    ''' <summary>
    ''' A new args object carrying the property name is created on each call, unlike the shared
    ''' empty object used for changing notifications.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
    ''' <summary>
    ''' This runs when a child is added to MemberCoreProperties. For example, adding p makes
    ''' p.MemberCoreCompany1 point at this object, and this object raises its own changing
    ''' notification first.
    ''' </summary>
    Private Sub attach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.MemberCoreCompany1 = Me
    End Sub
    ''' <summary>
    ''' This runs when a child is removed from the set. It clears the child's back reference and
    ''' does not delete the child row.
    ''' </summary>
    Private Sub detach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.MemberCoreCompany1 = Nothing
    End Sub
    ''' <summary>
    ''' This property is not mapped and raises no events, so changes are not tracked or saved and
    ''' are lost when the row is reloaded.
    ''' </summary>
    Public Property Extra_MemberShipESNo() As String
        Get
            Return Me._Extra_MemberShipESNo
        End Get
        Set(ByVal value As String)
            Me._Extra_MemberShipESNo = value
        End Set
    End Property
    ''' <summary>
    ''' This property is also unmapped and untracked. It exists only on the object while it is in
    ''' memory.
    ''' </summary>
    Public Property Extra_Description() As String
        Get
            Return Me._Extra_Description
        End Get
        Set(ByVal value As String)
            Me._Extra_Description = value
        End Set
    End Property

End Class
