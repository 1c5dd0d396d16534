' Maps one row of the dbo.MemberCorePaymentLog table to an object for LINQ to SQL, with the column
' attributes giving each property's storage field and SQL type. Every setter follows the same
' order: compare with the stored value, raise PropertyChanging, store, then raise PropertyChanged
' with the property name, so a change tracker listening to these events sees each real edit. The
' foreign key field _MemberCorePayment and the EntityRef _MemberCorePayment1 hold the same link in
' two forms. Assigning a parent through MemberCorePayment1 keeps both forms and the parent's
' MemberCorePaymentLogs collection in step.
Option Strict Off
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberCorePaymentLog")> _
Public Class MemberCorePaymentLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused by every SendPropertyChanging
    ''' call, so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCorePayment As Nullable(Of Decimal)

    Private _PayValue As Nullable(Of Long)

    Private _PayDate As String

    Private _PayTime As String

    Private _ReferenceId As String

    Private _Token As String

    Private _ResultDescription As String

    Private _ResultCode As String

    Private _MemberCorePayment1 As EntityRef(Of MemberCorePayment)

    Public Sub New()
        MyBase.New()
        ' The reference starts empty, so HasLoadedOrAssignedValue stays False until a parent is
        ' loaded or assigned, which lets the key setter accept raw values on a new object.
        Me._MemberCorePayment1 = New EntityRef(Of MemberCorePayment)
    End Sub

    ''' <summary>
    ''' The database generates this identity key, and AutoSync.OnInsert copies it back into _ID
    ''' after an insert, so a new row's ID stays 0 until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Events fire only on a real change, so assigning the current value leaves the object
            ' unmarked.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCorePayment", DbType:="Decimal(36,0)")> _
    Public Property MemberCorePayment() As Nullable(Of Decimal)
        Get
            Return Me._MemberCorePayment
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number (say
            ' 5) as different.
            If (Me._MemberCorePayment.Equals(value) = False) Then
                ' Once the parent entity is loaded or assigned, the raw key cannot change on its
                ' own, so the key and the reference cannot disagree; change the parent through
                ' MemberCorePayment1 instead.
                If Me._MemberCorePayment1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCorePayment = value
                Me.SendPropertyChanged("MemberCorePayment")
            End If
        End Set
    End Property

    <Column(Storage:="_PayValue", DbType:="BigInt")> _
    Public Property PayValue() As Nullable(Of Long)
        Get
            Return Me._PayValue
        End Get
        Set(ByVal value As Nullable(Of Long))
            If (Me._PayValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PayValue = value
                Me.SendPropertyChanged("PayValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date and time are kept as free text of up to 50 characters, and no format is checked here.
    ''' </summary>
    <Column(Storage:="_PayDate", DbType:="NVarChar(50)")> _
    Public Property PayDate() As String
        Get
            Return Me._PayDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
            ' count as different, so switching between them raises events.
            If (String.Equals(Me._PayDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayDate = value
                Me.SendPropertyChanged("PayDate")
            End If
        End Set
    End Property

    <Column(Storage:="_PayTime", DbType:="NVarChar(50)")> _
    Public Property PayTime() As String
        Get
            Return Me._PayTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PayTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayTime = value
                Me.SendPropertyChanged("PayTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ReferenceId", DbType:="NVarChar(250)")> _
    Public Property ReferenceId() As String
        Get
            Return Me._ReferenceId
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ReferenceId, value) = False) Then
                Me.SendPropertyChanging()
                Me._ReferenceId = value
                Me.SendPropertyChanged("ReferenceId")
            End If
        End Set
    End Property

    <Column(Storage:="_Token", DbType:="NVarChar(2500)")> _
    Public Property Token() As String
        Get
            Return Me._Token
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Token, value) = False) Then
                Me.SendPropertyChanging()
                Me._Token = value
                Me.SendPropertyChanged("Token")
            End If
        End Set
    End Property

    <Column(Storage:="_ResultDescription", DbType:="NVarChar(250)")> _
    Public Property ResultDescription() As String
        Get
            Return Me._ResultDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ResultDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._ResultDescription = value
                Me.SendPropertyChanged("ResultDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_ResultCode", DbType:="NVarChar(250)")> _
    Public Property ResultCode() As String
        Get
            Return Me._ResultCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ResultCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._ResultCode = value
                Me.SendPropertyChanged("ResultCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links this row's MemberCorePayment column to the parent's ID, with this side holding the
    ''' foreign key.
    ''' </summary>
    <Association(Name:="MemberCorePayment_MemberCorePaymentLog", Storage:="_MemberCorePayment1", ThisKey:="MemberCorePayment", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCorePayment1() As MemberCorePayment
        Get
            Return Me._MemberCorePayment1.Entity
        End Get
        Set(ByVal value As MemberCorePayment)
            Dim previousValue As MemberCorePayment = Me._MemberCorePayment1.Entity
            ' The setter also runs when the values match but the reference was never loaded or
            ' assigned, so assigning Nothing to an untouched reference still clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCorePayment1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old parent is detached first, and Entity is cleared before the parent's
                ' collection is updated.
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCorePayment1.Entity = Nothing
                    previousValue.MemberCorePaymentLogs.Remove(Me)
                End If
                Me._MemberCorePayment1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCorePaymentLogs.Add(Me)
                    ' The key is written straight to the field, because the key setter would throw
                    ' now that the reference is assigned. For example, a parent with ID 42 sets
                    ' _MemberCorePayment to 42 without raising a MemberCorePayment change event.
                    Me._MemberCorePayment = value.ID
                Else
                    ' Detaching from any parent leaves the foreign key empty.
                    Me._MemberCorePayment = Nothing
                End If
                Me.SendPropertyChanged("MemberCorePayment1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add its own handling around each change notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new argument object is built on each call to carry the changed property's name.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
