' Maps each row of dbo.ProjectNIDContract to a change-tracked LINQ to SQL object made mostly of
' independent nullable numeric and text columns. Every setter compares the new value with the old
' one and, only on a real change, raises PropertyChanging, stores the value and raises
' PropertyChanged with the property name. Two key columns, ProjectNID and MemberCoreForm, are
' paired with EntityRef references to parent objects. After a parent reference has been loaded or
' assigned, the key can only change through the reference setter, which also moves this object
' between the parents' ProjectNIDContracts collections. The class holds no child collections, so
' it needs no attach or detach callbacks.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDContract")>  _
Public Class ProjectNIDContract
	Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared argument object with an empty property name is reused for every PropertyChanging
    ''' event, which avoids an allocation on each write but tells listeners nothing about which
    ''' property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    ''' <summary>
    ''' Foreign key to a ProjectNID row. It is kept in step with _ProjectNID1 by the ProjectNID1
    ''' setter.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' A plain decimal column with no association. Unlike _ProjectNID, it is never updated when
    ''' ProjectNID1 changes.
    ''' </summary>
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' BigInt columns map to Long, so these values can exceed the Integer range used by the Int
    ''' columns.
    ''' </summary>
    Private _ContractValue As System.Nullable(Of Long)
    
    Private _PercentValue As System.Nullable(Of Integer)
    
    Private _PricePerMeter As System.Nullable(Of Integer)
    
    Private _PriPayPercent As System.Nullable(Of Long)
    
    Private _FinalValue As System.Nullable(Of Long)
    
    Private _ESIValue As System.Nullable(Of Long)
    
    Private _TenPercentFirst As System.Nullable(Of Long)
    
    Private _TenPercentFinal As System.Nullable(Of Long)
    
    Private _SplitCount As System.Nullable(Of Short)
    
    Private _CheckLastDate As String
    
    Private _MemberCoreForm As System.Nullable(Of Decimal)
    
    Private _CheckLastSerial As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _FinalMetraj As System.Nullable(Of Integer)
    
    Private _UserComment As String
    
    Private _PriPayValue As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Float columns map to Double, so stored values follow binary floating-point precision rather
    ''' than exact decimals.
    ''' </summary>
    Private _PercentSeftkari As System.Nullable(Of Double)
    
    Private _PercentPayankari As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Each EntityRef starts empty. Loading it or assigning through MemberCoreForm1 or ProjectNID1
    ''' locks the matching key property against direct writes.
    ''' </summary>
    Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreForm1 = New EntityRef(Of MemberCoreForm)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub
    
    ''' <summary>
    ''' The database generates this identity key on insert, and AutoSync.OnInsert writes it back to
    ''' the object once the insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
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
            ' Nullable Equals treats two Nothing values as equal, so clearing a key that is
            ' already null raises no events.
            If (Me._ProjectNID.Equals(value) = false) Then
                ' If ProjectNID1 has been loaded, setting ProjectNID to 5 throws here. Assigning
                ' ProjectNID1 an entity whose ID is 5 sets the key to 5 instead.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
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
            ' No association is tied to ProjectNIDCopy, so there is no reference guard and any
            ' value can be written at any time.
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContractValue", DbType:="BigInt")>  _
    Public Property ContractValue() As System.Nullable(Of Long)
        Get
            Return Me._ContractValue
        End Get
        Set
            ' Setters for plain columns follow one pattern: compare, and only on a difference
            ' raise PropertyChanging, store the value and raise PropertyChanged.
            If (Me._ContractValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ContractValue = value
                Me.SendPropertyChanged("ContractValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentValue", DbType:="Int")>  _
    Public Property PercentValue() As System.Nullable(Of Integer)
        Get
            Return Me._PercentValue
        End Get
        Set
            ' For example, writing 10 over 10 is skipped, while writing 10 over Nothing raises
            ' both events.
            If (Me._PercentValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentValue = value
                Me.SendPropertyChanged("PercentValue")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PriPayPercent", DbType:="BigInt")>  _
    Public Property PriPayPercent() As System.Nullable(Of Long)
        Get
            Return Me._PriPayPercent
        End Get
        Set
            If (Me._PriPayPercent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PriPayPercent = value
                Me.SendPropertyChanged("PriPayPercent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalValue", DbType:="BigInt")>  _
    Public Property FinalValue() As System.Nullable(Of Long)
        Get
            Return Me._FinalValue
        End Get
        Set
            If (Me._FinalValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FinalValue = value
                Me.SendPropertyChanged("FinalValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESIValue", DbType:="BigInt")>  _
    Public Property ESIValue() As System.Nullable(Of Long)
        Get
            Return Me._ESIValue
        End Get
        Set
            If (Me._ESIValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ESIValue = value
                Me.SendPropertyChanged("ESIValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TenPercentFirst", DbType:="BigInt")>  _
    Public Property TenPercentFirst() As System.Nullable(Of Long)
        Get
            Return Me._TenPercentFirst
        End Get
        Set
            If (Me._TenPercentFirst.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TenPercentFirst = value
                Me.SendPropertyChanged("TenPercentFirst")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TenPercentFinal", DbType:="BigInt")>  _
    Public Property TenPercentFinal() As System.Nullable(Of Long)
        Get
            Return Me._TenPercentFinal
        End Get
        Set
            If (Me._TenPercentFinal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TenPercentFinal = value
                Me.SendPropertyChanged("TenPercentFinal")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SplitCount", DbType:="SmallInt")>  _
    Public Property SplitCount() As System.Nullable(Of Short)
        Get
            Return Me._SplitCount
        End Get
        Set
            ' SmallInt maps to Short, so a value outside the Short range cannot be assigned here.
            If (Me._SplitCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SplitCount = value
                Me.SendPropertyChanged("SplitCount")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CheckLastDate", DbType:="NVarChar(250)")>  _
    Public Property CheckLastDate() As String
        Get
            Return Me._CheckLastDate
        End Get
        Set
            ' String.Equals is an ordinal, case-sensitive comparison, so changing only letter case
            ' counts as a change and raises events.
            If (String.Equals(Me._CheckLastDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CheckLastDate = value
                Me.SendPropertyChanged("CheckLastDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreForm() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set
            If (Me._MemberCoreForm.Equals(value) = false) Then
                ' Throws once MemberCoreForm1 holds a loaded or assigned value, so the key cannot
                ' drift away from the referenced form's ID.
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CheckLastSerial", DbType:="NVarChar(250)")>  _
    Public Property CheckLastSerial() As String
        Get
            Return Me._CheckLastSerial
        End Get
        Set
            If (String.Equals(Me._CheckLastSerial, value) = false) Then
                Me.SendPropertyChanging
                Me._CheckLastSerial = value
                Me.SendPropertyChanged("CheckLastSerial")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' MemberCore has no association and no guard, and it is not linked to the MemberCoreForm key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalMetraj", DbType:="Int")>  _
    Public Property FinalMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._FinalMetraj
        End Get
        Set
            If (Me._FinalMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FinalMetraj = value
                Me.SendPropertyChanged("FinalMetraj")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PriPayValue", DbType:="BigInt")>  _
    Public Property PriPayValue() As System.Nullable(Of Long)
        Get
            Return Me._PriPayValue
        End Get
        Set
            If (Me._PriPayValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PriPayValue = value
                Me.SendPropertyChanged("PriPayValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentSeftkari", DbType:="Float")>  _
    Public Property PercentSeftkari() As System.Nullable(Of Double)
        Get
            Return Me._PercentSeftkari
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN, so writing NaN over NaN is skipped like
            ' any unchanged value.
            If (Me._PercentSeftkari.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentSeftkari = value
                Me.SendPropertyChanged("PercentSeftkari")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentPayankari", DbType:="Float")>  _
    Public Property PercentPayankari() As System.Nullable(Of Double)
        Get
            Return Me._PercentPayankari
        End Get
        Set
            If (Me._PercentPayankari.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentPayankari = value
                Me.SendPropertyChanged("PercentPayankari")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ProjectNIDContract", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            ' The second test lets the first assignment through even when it is Nothing, because
            ' setting Entity marks the reference as assigned and later equal writes are then
            ' skipped.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before Remove, so any callback from the old form's
                    ' collection that sets this property to Nothing sees an equal, assigned value
                    ' and does nothing.
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.ProjectNIDContracts.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Entity is already set to value, so a callback from Add that assigns the same
                    ' form back finds no change and does not recurse.
                    value.ProjectNIDContracts.Add(Me)
                    ' The field is written directly because the MemberCoreForm property would now
                    ' throw.
                    Me._MemberCoreForm = value.ID
                Else
                    ' Detaching from every form leaves the key column null, so the row is saved
                    ' with no form.
                    Me._MemberCoreForm = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDContract", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same pattern as MemberCoreForm1: only a different entity, or the first assignment,
            ' changes state.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clearing the reference first keeps a callback from the old parent's
                    ' ProjectNIDContracts.Remove from re-entering this setter with real work to
                    ' do.
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDContracts.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProjectNIDContracts.Add(Me)
                    ' Copies the parent's ID into the key, so a ProjectNID with ID 7 leaves
                    ' ProjectNID equal to 7 without going through the guarded setter.
                    Me._ProjectNID = value.ID
                Else
                    ' A Nothing parent also nulls the key, so the object and the column stay
                    ' consistent.
                    Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden backing delegate of the event, and it is Nothing
		' until a handler subscribes.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' A new argument object is created on each call because each one carries the name of the
		' property that changed.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
