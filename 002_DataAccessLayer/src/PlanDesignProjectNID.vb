' Maps one row of dbo.PlanDesignProjectNID to an object for LINQ to SQL and reports every property
' change so a DataContext can track edits and build updates. Plain column properties store a value
' and raise PropertyChanging before and PropertyChanged after the write. Seven foreign-key columns
' each pair with an EntityRef holding the related object. Setting a related object also rewrites
' its key column and adds or removes this row in that object's back-reference collection. A key
' column whose reference has already been loaded or assigned can no longer be set directly, so
' after that point the key moves only through the object property.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' Implementing INotifyPropertyChanging lets LINQ to SQL use these events for change tracking
''' instead of keeping a copy of the original values. Without the event, it has to compare
''' snapshots.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanDesignProjectNID")>  _
Public Class PlanDesignProjectNID
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event.
    ''' Listeners therefore learn that something is about to change, but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity key. Its value comes from the database on insert, as the ColumnAttribute on ID
    ''' declares.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Foreign-key value for the ProjectNID1 association. Once that reference is loaded, this
    ''' should equal the related object's ID, and the ProjectNID1 setter keeps it that way.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)
    
    Private _RefNO As String
    
    ''' <summary>
    ''' Request, accept, send and reject times are kept as free text (NVarChar(250)). Nothing here
    ''' parses or validates them.
    ''' </summary>
    Private _RequestDateTime As String
    
    Private _AcceptDateTime As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _MemberCoreController As System.Nullable(Of Decimal)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' NChar(10) is fixed width. SQL Server pads shorter values with spaces, so a value read back
    ''' can differ from the string that was assigned.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _SendDateTime As String
    
    Private _MemberCoreForm As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Short matches the SmallInt column and the type of MW_MemberCourse.ID, which the
    ''' MW_MemberCourse1 setter copies into this field.
    ''' </summary>
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Double matches the SQL Float column.
    ''' </summary>
    Private _TotalSanadMetraj As System.Nullable(Of Double)
    
    Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)
    
    Private _RejectDateTime As String
    
    ''' <summary>
    ''' This is the only time column typed as a real date. The other time columns are strings.
    ''' </summary>
    Private _EngRequestDateTime As System.Nullable(Of Date)
    
    Private _SysComment As String
    
    ''' <summary>
    ''' Holds the related MW_MemberCourse object for the scalar key _MW_MemberCourse. The trailing
    ''' digit keeps the object's name apart from the key column's name.
    ''' </summary>
    Private _MW_MemberCourse1 As Global.System.Data.Linq.EntityRef(Of MW_MemberCourse)
    
    Private _ProjectNIDCopy1 As Global.System.Data.Linq.EntityRef(Of ProjectNIDCopy)
    
    Private _MemberCoreForm1 As Global.System.Data.Linq.EntityRef(Of MemberCoreForm)
    
    Private _ProjectNID1 As Global.System.Data.Linq.EntityRef(Of ProjectNID)
    
    ''' <summary>
    ''' Two references to MemberCore exist. _MemberCore1 follows the MemberCore column and
    ''' _MemberCore2 follows MemberCoreController, and they feed different collections on
    ''' MemberCore.
    ''' </summary>
    Private _MemberCore1 As Global.System.Data.Linq.EntityRef(Of MemberCore)
    
    Private _MemberCore2 As Global.System.Data.Linq.EntityRef(Of MemberCore)
    
    Private _MemberCoreActivitySanad1 As Global.System.Data.Linq.EntityRef(Of MemberCoreActivitySanad)
    
    ''' <summary>
    ''' Raised by SendPropertyChanging before a field is overwritten, so a tracker can record the
    ''' old state.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Raised after the write, carrying the changed property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Leaves each reference unloaded and unassigned, so the foreign-key setters accept new values
    ''' until a reference is loaded or set.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' EntityRef is a structure. Casting Nothing yields its default value, which holds no
        ' entity and reports HasLoadedOrAssignedValue as False.
        Me._MW_MemberCourse1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MW_MemberCourse))
        Me._ProjectNIDCopy1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of ProjectNIDCopy))
        Me._MemberCoreForm1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MemberCoreForm))
        Me._ProjectNID1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of ProjectNID))
        Me._MemberCore1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MemberCore))
        Me._MemberCore2 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MemberCore))
        Me._MemberCoreActivitySanad1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MemberCoreActivitySanad))
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT. AutoSync.OnInsert writes the generated
    ''' identity back into _ID once the insert succeeds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' The write and both events are skipped when the value is unchanged. For example,
            ' setting ID to 5 when it already holds 5 raises nothing.
            If ((Me._ID = value)  _
                        = false) Then
                ' Changing must fire before the field changes so a tracker sees the entity in its
                ' old state.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to 0. So
            ' replacing Nothing with 0 goes through the checks and the write.
            If (Me._ProjectNID.Equals(value) = false) Then
                ' Once ProjectNID1 has been loaded or assigned, changing the raw key would leave
                ' it pointing at a different row than the loaded object. This check throws
                ' ForeignKeyReferenceAlreadyHasValueException instead. Re-setting the same value
                ' never reaches this check.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set
            ' Same rule as ProjectNID: the key stays fixed once ProjectNIDCopy1 has been loaded or
            ' assigned, and must then change through that object property.
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNO", DbType:="NVarChar(250)")>  _
    Public Property RefNO() As String
        Get
            Return Me._RefNO
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
            ' count as different, so replacing Nothing with "" raises both events.
            If (String.Equals(Me._RefNO, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNO = value
                Me.SendPropertyChanged("RefNO")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateTime", DbType:="NVarChar(250)")>  _
    Public Property RequestDateTime() As String
        Get
            Return Me._RequestDateTime
        End Get
        Set
            If (String.Equals(Me._RequestDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestDateTime = value
                Me.SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AcceptDateTime", DbType:="NVarChar(250)")>  _
    Public Property AcceptDateTime() As String
        Get
            Return Me._AcceptDateTime
        End Get
        Set
            If (String.Equals(Me._AcceptDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._AcceptDateTime = value
                Me.SendPropertyChanged("AcceptDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' After MemberCore1 has been loaded or assigned, the MemberCore key can only change by
            ' assigning a MemberCore object to MemberCore1.
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreController", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreController() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreController
        End Get
        Set
            ' This key is guarded by _MemberCore2, not _MemberCore1, because the second MemberCore
            ' association uses MemberCoreController as its key.
            If (Me._MemberCoreController.Equals(value) = false) Then
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreController = value
                Me.SendPropertyChanged("MemberCoreController")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Modifier has no association, so any differing value is accepted at any time.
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
            ' Compares the full string, padding included, so a padded value read back and its
            ' unpadded equivalent count as a change.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendDateTime", DbType:="NVarChar(250)")>  _
    Public Property SendDateTime() As String
        Get
            Return Me._SendDateTime
        End Get
        Set
            If (String.Equals(Me._SendDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._SendDateTime = value
                Me.SendPropertyChanged("SendDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreForm() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set
            ' Same lock as the other keys: once MemberCoreForm1 holds a loaded or assigned object,
            ' this setter throws on any different value.
            If (Me._MemberCoreForm.Equals(value) = false) Then
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            ' Short key for MW_MemberCourse1. The comparison and the lock work as for the decimal
            ' keys.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadMetraj", DbType:="Float")>  _
    Public Property TotalSanadMetraj() As System.Nullable(Of Double)
        Get
            Return Me._TotalSanadMetraj
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN. Assigning NaN over a stored NaN therefore
            ' raises no events, even though NaN = NaN is False.
            If (Me._TotalSanadMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalSanadMetraj = value
                Me.SendPropertyChanged("TotalSanadMetraj")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivitySanad() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set
            ' Locked after MemberCoreActivitySanad1 has been loaded or assigned.
            If (Me._MemberCoreActivitySanad.Equals(value) = false) Then
                If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivitySanad = value
                Me.SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RejectDateTime", DbType:="NVarChar(250)")>  _
    Public Property RejectDateTime() As String
        Get
            Return Me._RejectDateTime
        End Get
        Set
            If (String.Equals(Me._RejectDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RejectDateTime = value
                Me.SendPropertyChanged("RejectDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngRequestDateTime", DbType:="DateTime")>  _
    Public Property EngRequestDateTime() As System.Nullable(Of Date)
        Get
            Return Me._EngRequestDateTime
        End Get
        Set
            ' DateTime equality compares ticks only. Two values that differ only in Kind count as
            ' equal and raise no events.
            If (Me._EngRequestDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngRequestDateTime = value
                Me.SendPropertyChanged("EngRequestDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysComment", DbType:="NVarChar(250)")>  _
    Public Property SysComment() As String
        Get
            Return Me._SysComment
        End Get
        Set
            If (String.Equals(Me._SysComment, value) = false) Then
                Me.SendPropertyChanging
                Me._SysComment = value
                Me.SendPropertyChanged("SysComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey names the MW_MemberCourse property of this class as the foreign key, matched against
    ''' ID on MW_MemberCourse.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PlanDesignProjectNID", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            ' Reading Entity may trigger a deferred load if a DataContext has attached a loader to
            ' this reference.
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' Runs when the object differs or when the reference has never been loaded or
            ' assigned. So the first assignment, even of Nothing, marks the reference as assigned
            ' and locks the scalar key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old parent is detached from this side before this row is removed from its
                ' collection. Any reaction from the collection then finds this entity no longer
                ' pointing at it.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                ' The new object is stored before Add, so the reference already points at the
                ' parent while its collection changes.
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Writes the key field directly, not through MW_MemberCourse. That setter
                    ' would throw now that the reference is assigned, and it would raise a second
                    ' pair of events. For example, assigning a course with ID 3 sets
                    ' _MW_MemberCourse to 3.
                    value.PlanDesignProjectNIDs.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Clearing the reference also clears the key, so the row is saved with a null
                    ' foreign key.
                    Me._MW_MemberCourse = CType(Nothing, System.Nullable(Of Short))
                End If
                ' Only the object property is announced. The key field changed without its own
                ' PropertyChanged event.
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links to ProjectNIDCopy through the ProjectNIDCopy key column. The setter follows the same
    ''' detach, attach and key-copy order as MW_MemberCourse1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_PlanDesignProjectNID", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs.Add(Me)
                    ' Copies the parent's ID into the key field, bypassing the locked
                    ' ProjectNIDCopy setter.
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DeleteRule only describes the database constraint in the mapping. This setter deletes
    ''' nothing and only moves the row between MemberCoreForm collections.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_PlanDesignProjectNID", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs.Add(Me)
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links to ProjectNID through the ProjectNID key column. Assigning an object here is the only
    ''' way to change that key once the reference is loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_PlanDesignProjectNID", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs.Add(Me)
                    ' Keeps _ProjectNID equal to the assigned parent's ID, so saving writes the
                    ' matching key.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First MemberCore association, keyed by the MemberCore column and registered in
    ''' MemberCore.PlanDesignProjectNIDs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanDesignProjectNID", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs.Add(Me)
                    ' Writes the MemberCore key directly. That setter is locked now that
                    ' _MemberCore1 is assigned.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second MemberCore association, keyed by MemberCoreController. The same MemberCore object can
    ''' appear in both this and MemberCore1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanDesignProjectNID1", Storage:="_MemberCore2", ThisKey:="MemberCoreController", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore2() As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore2.Entity = Nothing
                    ' Uses PlanDesignProjectNIDs1, not PlanDesignProjectNIDs, so removing this row
                    ' as controller leaves its membership through MemberCore1 untouched.
                    previousValue.PlanDesignProjectNIDs1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs1.Add(Me)
                    ' The parent's ID goes into MemberCoreController, not MemberCore.
                    Me._MemberCoreController = value.ID
                Else
                    Me._MemberCoreController = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links to MemberCoreActivitySanad through the column of the same name, following the same
    ''' detach, attach and key-copy order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_PlanDesignProjectNID", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
        Get
            Return Me._MemberCoreActivitySanad1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivitySanad1.Entity = Nothing
                    previousValue.PlanDesignProjectNIDs.Remove(Me)
                End If
                Me._MemberCoreActivitySanad1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PlanDesignProjectNIDs.Add(Me)
                    Me._MemberCoreActivitySanad = value.ID
                Else
                    Me._MemberCoreActivitySanad = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivitySanad1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Every setter calls this before writing. Because the shared args carry an empty name,
    ''' overriders and listeners cannot tell which property is changing. With no handlers attached,
    ''' RaiseEvent does nothing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    
    ''' <summary>
    ''' Builds a fresh PropertyChangedEventArgs for each call, so handlers receive the exact
    ''' property name that each setter passed in.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
