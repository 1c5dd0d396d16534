' Maps rows of dbo.MemberCorePayment to objects for LINQ to SQL, holding a decimal identity key, a
' payment amount, date and time as text, several reference and result text columns, four nullable
' foreign-key columns and a set of MemberCorePaymentLog children. Each foreign key appears twice,
' as a raw nullable Decimal property and as an entity reference with the suffix 1. The two are
' kept in agreement: setting the entity writes its ID into the raw key and moves this payment
' between the parents' MemberCorePayments collections. Setting the raw key is refused once the
' reference has been loaded or assigned. Setters raise PropertyChanging before a real change and
' PropertyChanged after it.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCorePayment")> _
Public Class MemberCorePayment
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is reused for every changing notification; it names no property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MemberProfile As System.Nullable(Of Decimal)

    Private _MemberCoreTariffSanad As System.Nullable(Of Decimal)

    Private _PayValue As System.Nullable(Of Long)

    Private _PayDate As String

    Private _PayTime As String

    Private _ReferenceId As String

    Private _ResultCode As String

    Private _Description As String

    Private _ResultDescription As String

    Private _Token As String

    Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)

    Private _RRN As String

    Private _status As String

    Private _cardNumberHashed As String

    Private _MemberCorePaymentLogs As EntitySet(Of MemberCorePaymentLog)

    ''' <summary>
    ''' Each EntityRef holds the parent row for the matching nullable key field above, and the
    ''' setters below keep the two agreeing.
    ''' </summary>
    Private _MemberCoreTariffSanad1 As EntityRef(Of MemberCoreTariffSanad)

    Private _MemberProfile1 As EntityRef(Of MemberProfile)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)

    Public Sub New()
        MyBase.New()
        ' The log set's callbacks set or clear each log's MemberCorePayment1 as logs are added to
        ' or removed from the set.
        Me._MemberCorePaymentLogs = New EntitySet(Of MemberCorePaymentLog)(AddressOf Me.attach_MemberCorePaymentLogs, AddressOf Me.detach_MemberCorePaymentLogs)
        ' The references start empty, so HasLoadedOrAssignedValue is false and the raw key columns
        ' can still be written directly until a parent is loaded or assigned.
        Me._MemberCoreTariffSanad1 = New EntityRef(Of MemberCoreTariffSanad)()
        Me._MemberProfile1 = New EntityRef(Of MemberProfile)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
        Me._MemberCoreActivitySanad1 = New EntityRef(Of MemberCoreActivitySanad)()
    End Sub

    ''' <summary>
    ''' The database generates the key on insert and AutoSync.OnInsert copies it back into _ID once
    ''' the row is saved; before that a new payment holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different, so clearing a key that is already clear does nothing.
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once MemberCore1 has been loaded or assigned, changing only the raw key would
                ' leave it naming a different row than the loaded entity, so the setter throws;
                ' change the parent through MemberCore1 instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")> _
    Public Property MemberProfile As System.Nullable(Of Decimal)
        Get
            Return Me._MemberProfile
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberProfile.Equals(value) = false) Then
                ' Same guard as MemberCore: after MemberProfile1 is loaded or assigned, the key
                ' can change only through that reference.
                If Me._MemberProfile1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberProfile = value
                Me.SendPropertyChanged("MemberProfile")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreTariffSanad", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreTariffSanad As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreTariffSanad
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCoreTariffSanad.Equals(value) = false) Then
                ' Same guard as MemberCore: after MemberCoreTariffSanad1 is loaded or assigned,
                ' the key can change only through that reference.
                If Me._MemberCoreTariffSanad1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreTariffSanad = value
                Me.SendPropertyChanged("MemberCoreTariffSanad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayValue", DbType:="BigInt")> _
    Public Property PayValue As System.Nullable(Of Long)
        Get
            Return Me._PayValue
        End Get
        Set(value As System.Nullable(Of Long))
            If (Me._PayValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PayValue = value
                Me.SendPropertyChanged("PayValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date and time are kept as NVarChar(50) text; the setter does no parsing or validation, and
    ''' any sorting or comparison on these columns is textual.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayDate", DbType:="NVarChar(50)")> _
    Public Property PayDate As String
        Get
            Return Me._PayDate
        End Get
        Set(value As String)
            If (String.Equals(Me._PayDate, value) = false) Then
                Me.SendPropertyChanging
                Me._PayDate = value
                Me.SendPropertyChanged("PayDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayTime", DbType:="NVarChar(50)")> _
    Public Property PayTime As String
        Get
            Return Me._PayTime
        End Get
        Set(value As String)
            If (String.Equals(Me._PayTime, value) = false) Then
                Me.SendPropertyChanging
                Me._PayTime = value
                Me.SendPropertyChanged("PayTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReferenceId", DbType:="NVarChar(250)")> _
    Public Property ReferenceId As String
        Get
            Return Me._ReferenceId
        End Get
        Set(value As String)
            If (String.Equals(Me._ReferenceId, value) = false) Then
                Me.SendPropertyChanging
                Me._ReferenceId = value
                Me.SendPropertyChanged("ReferenceId")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResultCode", DbType:="NVarChar(250)")> _
    Public Property ResultCode As String
        Get
            Return Me._ResultCode
        End Get
        Set(value As String)
            If (String.Equals(Me._ResultCode, value) = false) Then
                Me.SendPropertyChanging
                Me._ResultCode = value
                Me.SendPropertyChanged("ResultCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResultDescription", DbType:="NVarChar(250)")> _
    Public Property ResultDescription As String
        Get
            Return Me._ResultDescription
        End Get
        Set(value As String)
            If (String.Equals(Me._ResultDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._ResultDescription = value
                Me.SendPropertyChanged("ResultDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The widest text column here; the setter does not check the 2500-character limit, so an
    ''' oversized value is only caught when the row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Token", DbType:="NVarChar(2500)")> _
    Public Property Token As String
        Get
            Return Me._Token
        End Get
        Set(value As String)
            If (String.Equals(Me._Token, value) = false) Then
                Me.SendPropertyChanging
                Me._Token = value
                Me.SendPropertyChanged("Token")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivitySanad As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCoreActivitySanad.Equals(value) = false) Then
                ' Same guard as MemberCore: after MemberCoreActivitySanad1 is loaded or assigned,
                ' the key can change only through that reference.
                If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivitySanad = value
                Me.SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RRN", DbType:="NVarChar(250)")> _
    Public Property RRN As String
        Get
            Return Me._RRN
        End Get
        Set(value As String)
            If (String.Equals(Me._RRN, value) = false) Then
                Me.SendPropertyChanging
                Me._RRN = value
                Me.SendPropertyChanged("RRN")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_status", DbType:="NVarChar(250)")> _
    Public Property status As String
        Get
            Return Me._status
        End Get
        Set(value As String)
            If (String.Equals(Me._status, value) = false) Then
                Me.SendPropertyChanging
                Me._status = value
                Me.SendPropertyChanged("status")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cardNumberHashed", DbType:="NVarChar(250)")> _
    Public Property cardNumberHashed As String
        Get
            Return Me._cardNumberHashed
        End Get
        Set(value As String)
            ' The value is stored exactly as given; this setter performs no hashing.
            If (String.Equals(Me._cardNumberHashed, value) = false) Then
                Me.SendPropertyChanging
                Me._cardNumberHashed = value
                Me.SendPropertyChanged("cardNumberHashed")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCorePayment_MemberCorePaymentLog", Storage:="_MemberCorePaymentLogs", ThisKey:="ID", OtherKey:="MemberCorePayment")> _
    Public Property MemberCorePaymentLogs As EntitySet(Of MemberCorePaymentLog)
        Get
            Return Me._MemberCorePaymentLogs
        End Get
        Set(value As EntitySet(Of MemberCorePaymentLog))
            ' Assign refills the existing set from value, so the attach and detach callbacks set
            ' up in the constructor stay attached.
            Me._MemberCorePaymentLogs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreTariffSanad_MemberCorePayment", Storage:="_MemberCoreTariffSanad1", ThisKey:="MemberCoreTariffSanad", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreTariffSanad1 As MemberCoreTariffSanad
        Get
            Return Me._MemberCoreTariffSanad1.Entity
        End Get
        Set(value As MemberCoreTariffSanad)
            ' The old parent is captured before anything changes so it can be unlinked below.
            Dim previousValue As MemberCoreTariffSanad = Me._MemberCoreTariffSanad1.Entity
            ' The block also runs when both values match but the reference was never loaded or
            ' assigned; for example, assigning Nothing to a new payment marks the reference as
            ' assigned, clears the raw key and raises both events.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCoreTariffSanad1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared first and this payment is then removed from the old
                    ' parent's collection, so neither side still points at the other.
                    Me._MemberCoreTariffSanad1.Entity = Nothing
                    previousValue.MemberCorePayments.Remove(Me)
                End If
                Me._MemberCoreTariffSanad1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' After this payment joins the new parent's collection, the raw key takes the
                    ' parent's ID; a tariff row with ID 42 leaves MemberCoreTariffSanad equal to
                    ' 42.
                    value.MemberCorePayments.Add(Me)
                    Me._MemberCoreTariffSanad = value.ID
                Else
                    ' With no parent the raw key becomes Nothing, so the column is saved as NULL.
                    Me._MemberCoreTariffSanad = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreTariffSanad1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCorePayment", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberProfile1 As MemberProfile
        Get
            Return Me._MemberProfile1.Entity
        End Get
        Set(value As MemberProfile)
            ' Same steps as MemberCoreTariffSanad1, applied to the MemberProfile key and the
            ' profile's MemberCorePayments collection.
            Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberProfile1.Entity = Nothing
                    previousValue.MemberCorePayments.Remove(Me)
                End If
                Me._MemberProfile1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCorePayments.Add(Me)
                    Me._MemberProfile = value.ID
                Else
                    Me._MemberProfile = Nothing
                End If
                Me.SendPropertyChanged("MemberProfile1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCorePayment", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCore1 As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As MemberCore)
            ' Same steps as MemberCoreTariffSanad1, applied to the MemberCore key and that
            ' parent's MemberCorePayments collection.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCorePayments.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCorePayments.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCorePayment", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreActivitySanad1 As MemberCoreActivitySanad
        Get
            Return Me._MemberCoreActivitySanad1.Entity
        End Get
        Set(value As MemberCoreActivitySanad)
            ' Same steps as MemberCoreTariffSanad1, applied to the MemberCoreActivitySanad key and
            ' that parent's MemberCorePayments collection.
            Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivitySanad1.Entity = Nothing
                    previousValue.MemberCorePayments.Remove(Me)
                End If
                Me._MemberCoreActivitySanad1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCorePayments.Add(Me)
                    Me._MemberCoreActivitySanad = value.ID
                Else
                    Me._MemberCoreActivitySanad = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivitySanad1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing field Visual Basic generates for the event and is
        ' Nothing when no handler is attached, in which case nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        ' A new argument object is created for each call because each one names a different
        ' property.
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_MemberCorePaymentLogs(entity As MemberCorePaymentLog)
        Me.SendPropertyChanging
        ' Pointing the added log at this payment completes the link from the log side; detach
        ' below clears it to Nothing when a log leaves the set.
        entity.MemberCorePayment1 = Me
    End Sub

    Private Sub detach_MemberCorePaymentLogs(entity As MemberCorePaymentLog)
        Me.SendPropertyChanging
        entity.MemberCorePayment1 = Nothing
    End Sub
End Class
