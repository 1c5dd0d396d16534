' Maps one row of the dbo.ElectricRequestContor table for LINQ to SQL, holding an identity key,
' three text columns and a nullable foreign key to an ElectricRequest. Every column setter follows
' the same sequence: skip if the value is unchanged, call the partial changing hook, raise
' PropertyChanging, store, raise PropertyChanged, then call the partial changed hook. The
' ElectricRequest1 association and the raw ElectricRequest key share state. Assigning the
' association rewrites the key field and updates the ElectricRequestContors collection of both the
' old and the new parent. Once the association is loaded or assigned, the raw key can no longer be
' set directly.
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.ElectricRequestContor")> _
Partial Public Class ElectricRequestContor
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty property name serves every PropertyChanging
    ''' notification, so raising it allocates nothing; listeners learn only that some property of
    ''' this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As  _
        System.ComponentModel.PropertyChangingEventArgs = _
        New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As System.Nullable(Of Decimal)

    Private _CodeContor As String

    Private _IDContor As String

    Private _IdenContor As String

    ''' <summary>
    ''' Holds the related ElectricRequest entity; its HasLoadedOrAssignedValue flag decides whether
    ''' the raw ElectricRequest key may still be written.
    ''' </summary>
    Private _ElectricRequest1 As  _
        System.Data.Linq.EntityRef(Of ElectricRequest)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As  _
            System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Decimal)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnElectricRequestChanging(ByVal value As  _
            System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnElectricRequestChanged()
    End Sub
    Partial Private Sub OnCodeContorChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodeContorChanged()
    End Sub
    Partial Private Sub OnIDContorChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnIDContorChanged()
    End Sub
    Partial Private Sub OnIdenContorChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnIdenContorChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Resets the reference to an empty EntityRef so the association starts neither loaded nor
        ' assigned.
        Me._ElectricRequest1 = _
            CType(Nothing, System.Data.Linq.EntityRef(Of ElectricRequest))
        ' Partial methods with no implementing body in another part of this class are removed
        ' together with their calls, so these hooks cost nothing until implemented.
        OnCreated()
    End Sub

    ''' <summary>
    ''' The database generates this value on insert and AutoSync.OnInsert copies it back into _ID
    ''' after the row is written, so before that it holds its default of zero.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:= _
            "Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, _
            IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' An unchanged value returns early, raising no notifications and calling no hooks.
            If ((Me._ID = value) _
                        = false) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._ElectricRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different, so clearing a set key counts as a change.
            If (Me._ElectricRequest.Equals(value) = false) Then
                ' Once the association is loaded or assigned, the key must be changed through
                ' ElectricRequest1; writing it here would let the key and the referenced entity
                ' disagree, so the setter throws instead.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnElectricRequestChanging(value)
                Me.SendPropertyChanging
                Me._ElectricRequest = value
                Me.SendPropertyChanged("ElectricRequest")
                Me.OnElectricRequestChanged
            End If
        End Set
    End Property

    <Column(Storage:="_CodeContor", DbType:="NVarChar(250)")> _
    Public Property CodeContor() As String
        Get
            Return Me._CodeContor
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so moving between Nothing
            ' and a text value is detected without a separate null check.
            If (String.Equals(Me._CodeContor, value) = false) Then
                Me.OnCodeContorChanging(value)
                Me.SendPropertyChanging
                Me._CodeContor = value
                Me.SendPropertyChanged("CodeContor")
                Me.OnCodeContorChanged
            End If
        End Set
    End Property

    <Column(Storage:="_IDContor", DbType:="NVarChar(250)")> _
    Public Property IDContor() As String
        Get
            Return Me._IDContor
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IDContor, value) = false) Then
                Me.OnIDContorChanging(value)
                Me.SendPropertyChanging
                Me._IDContor = value
                Me.SendPropertyChanged("IDContor")
                Me.OnIDContorChanged
            End If
        End Set
    End Property

    <Column(Storage:="_IdenContor", DbType:="NVarChar(250)")> _
    Public Property IdenContor() As String
        Get
            Return Me._IdenContor
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IdenContor, value) = false) Then
                Me.OnIdenContorChanging(value)
                Me.SendPropertyChanging
                Me._IdenContor = value
                Me.SendPropertyChanged("IdenContor")
                Me.OnIdenContorChanged
            End If
        End Set
    End Property

    <Association(Name:="ElectricRequest_ElectricRequestContor", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity
        End Get
        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
            ' The body also runs when the new value equals the current one but the reference was
            ' never loaded or assigned, so assigning Nothing to a fresh object still marks the
            ' association as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The old parent is detached from this reference before its collection drops
                    ' this object, and the new parent is attached before its collection adds it.
                    Me._ElectricRequest1.Entity = Nothing
                    previousValue.ElectricRequestContors.Remove(Me)
                End If
                Me._ElectricRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ElectricRequestContors.Add(Me)
                    ' The key field is written directly rather than through the ElectricRequest
                    ' property, whose setter would throw now that the reference is assigned. For
                    ' example, assigning a parent whose ID is 42 removes this object from the old
                    ' parent's ElectricRequestContors, adds it to the new parent's and leaves
                    ' ElectricRequest equal to 42.
                    Me._ElectricRequest = value.ID
                Else
                    Me._ElectricRequest = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ElectricRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event; it is Nothing when
        ' no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new argument object carries the specific property name, unlike the shared one used
            ' for PropertyChanging.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
