' Maps one row of dbo.GasMemberCoreActivityRequestToPay to an object for LINQ to SQL. The row
' holds a Decimal identity key, two foreign keys with matching associations, and plain columns
' such as a BigInt value, comment text, creator and modifier IDs, and several text fields. Each
' foreign key appears both as a raw column property and as an EntityRef-backed association
' property. The association setter writes the raw key and updates the parent's
' GasMemberCoreActivityRequestToPays collection, while the raw key setter throws once its
' association is loaded or assigned. Every setter raises PropertyChanging before and
' PropertyChanged after a real change only.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreActivityRequestToPay")> _
Public Class GasMemberCoreActivityRequestToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification,
    ''' so listeners are not told which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Decimal(36,0) identity holds whole numbers only; the database assigns it and AutoSync copies
    ''' it back after insert.
    ''' </summary>
    Private _ID As Decimal
    
    Private _MemberCoreValue As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Several date-named fields here are typed as String, so this class neither parses nor checks
    ''' their contents.
    ''' </summary>
    Private _DatePayMemberCore As String
    
    Private _MemberValueComment As String
    
    ''' <summary>
    ''' Modifier and Creator are plain Integer columns with no association in this class, so no
    ''' foreign-key guard applies to them.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _UserInfo As String
    
    Private _RefPayNo As String
    
    ''' <summary>
    ''' Raw key for MemberCore1; that property's setter writes this field directly whenever the link
    ''' changes.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _UserConfirmDateTime As String
    
    Private _GasModulePaymentInfo As System.Nullable(Of Long)
    
    Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' References to the parent rows; while one has a loaded or assigned value, the matching raw
    ''' key property throws on change.
    ''' </summary>
    Private _GasModulePaymentInfo1 As EntityRef(Of GasModulePaymentInfo)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Starts both references empty, so the raw keys can be set until a parent row is loaded or
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._GasModulePaymentInfo1 = New EntityRef(Of GasModulePaymentInfo)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' The key is generated by the database; a hand-set value still raises the usual notifications.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValue", DbType:="BigInt")>  _
    Public Property MemberCoreValue() As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValue
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so repeating Nothing raises no
            ' events.
            If (Me._MemberCoreValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreValue = value
                Me.SendPropertyChanged("MemberCoreValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatePayMemberCore", DbType:="NVarChar(250)")>  _
    Public Property DatePayMemberCore() As String
        Get
            Return Me._DatePayMemberCore
        End Get
        Set
            ' String.Equals here is ordinal and case-sensitive: changing "a" to "A" counts as a
            ' change, while two Nothing values are equal.
            If (String.Equals(Me._DatePayMemberCore, value) = false) Then
                Me.SendPropertyChanging
                Me._DatePayMemberCore = value
                Me.SendPropertyChanged("DatePayMemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberValueComment", DbType:="NVarChar(2500)")>  _
    Public Property MemberValueComment() As String
        Get
            Return Me._MemberValueComment
        End Get
        Set
            If (String.Equals(Me._MemberValueComment, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberValueComment = value
                Me.SendPropertyChanged("MemberValueComment")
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
    
    ''' <summary>
    ''' NChar(10) is fixed length: SQL Server pads a shorter value with spaces to 10 characters, so
    ''' a value read back can differ from the unpadded text assigned, and a longer value does not
    ''' fit.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserInfo", DbType:="NVarChar(250)")>  _
    Public Property UserInfo() As String
        Get
            Return Me._UserInfo
        End Get
        Set
            If (String.Equals(Me._UserInfo, value) = false) Then
                Me.SendPropertyChanging
                Me._UserInfo = value
                Me.SendPropertyChanged("UserInfo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPayNo", DbType:="NVarChar(250)")>  _
    Public Property RefPayNo() As String
        Get
            Return Me._RefPayNo
        End Get
        Set
            If (String.Equals(Me._RefPayNo, value) = false) Then
                Me.SendPropertyChanging
                Me._RefPayNo = value
                Me.SendPropertyChanged("RefPayNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once MemberCore1 is loaded or assigned, the raw key may not be changed on its
                ' own; set MemberCore1 instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>  _
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set
            If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModulePaymentInfo", DbType:="BigInt")>  _
    Public Property GasModulePaymentInfo() As System.Nullable(Of Long)
        Get
            Return Me._GasModulePaymentInfo
        End Get
        Set
            If (Me._GasModulePaymentInfo.Equals(value) = false) Then
                ' Once GasModulePaymentInfo1 is loaded or assigned, change the link through that
                ' property instead of this key.
                If Me._GasModulePaymentInfo1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasModulePaymentInfo = value
                Me.SendPropertyChanged("GasModulePaymentInfo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No association is declared for this column, so its setter has no foreign-key guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivitySanad() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set
            If (Me._MemberCoreActivitySanad.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreActivitySanad = value
                Me.SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Association to the GasModulePaymentInfo parent, matching this row's GasModulePaymentInfo
    ''' column to the parent's ID; this side holds the foreign key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModulePaymentInfo_GasMemberCoreActivityRequestToPay", Storage:="_GasModulePaymentInfo1", ThisKey:="GasModulePaymentInfo", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasModulePaymentInfo1() As GasModulePaymentInfo
        Get
            Return Me._GasModulePaymentInfo1.Entity
        End Get
        Set
            Dim previousValue As GasModulePaymentInfo = Me._GasModulePaymentInfo1.Entity
            ' Runs when the entity differs or the reference was never loaded or assigned;
            ' assigning Nothing to an untouched reference therefore still marks it assigned and
            ' locks the raw key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasModulePaymentInfo1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the row is removed from the old parent's
                    ' collection, so it no longer points at that parent during the removal.
                    Me._GasModulePaymentInfo1.Entity = Nothing
                    previousValue.GasMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._GasModulePaymentInfo1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasMemberCoreActivityRequestToPays.Add(Me)
                    ' Example: assigning a payment-info row whose ID is 42 adds this row to its
                    ' collection and writes 42 into _GasModulePaymentInfo without raising a
                    ' GasModulePaymentInfo event.
                    Me._GasModulePaymentInfo = value.ID
                Else
                    ' Detaching stores Nothing, so the column becomes NULL rather than 0.
                    Me._GasModulePaymentInfo = CType(Nothing,Long?)
                End If
                Me.SendPropertyChanged("GasModulePaymentInfo1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the MemberCore link, with the parent's ID copied into the Decimal? key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasMemberCoreActivityRequestToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.GasMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasMemberCoreActivityRequestToPays.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' Clearing the link leaves _MemberCore as Nothing, and only MemberCore1 is
                    ' named in the change event.
                    Me._MemberCore = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can extend it; nothing is raised without a handler.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Creates the event arguments only when a handler exists, naming the changed property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
