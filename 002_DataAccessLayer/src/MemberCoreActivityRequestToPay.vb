' Maps one row of dbo.MemberCoreActivityRequestToPay to a LINQ to SQL entity with a
' database-generated key and a mix of numeric, floating-point and text columns, several of them
' dates kept as text. Every column property follows one pattern: it compares with the stored value
' and, only on a difference, raises PropertyChanging, writes the field and then raises
' PropertyChanged with the property's name. Two foreign keys, BI_MemberCoreToPay and MemberCore,
' have association properties that keep the key column, its EntityRef and the parent's
' MemberCoreActivityRequestToPays collection in step. A raw key can be written only while its
' reference is neither loaded nor assigned. MemberCoreActivityRequest is a plain column here with
' no association.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityRequestToPay")>  _
Public Class MemberCoreActivityRequestToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance without a property name serves every PropertyChanging event, so
    ''' handlers cannot tell from it which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    ''' <summary>
    ''' This class has no EntityRef for this key, so its setter has no loaded-reference check, and
    ''' any value can be written at any time.
    ''' </summary>
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Backs an Int NOT NULL column with a non-nullable Integer. A new object starts at 0, and
    ''' clearing BI_MemberCoreToPay1 also leaves 0 here.
    ''' </summary>
    Private _BI_MemberCoreToPay As Integer
    
    Private _MemberCoreValue As System.Nullable(Of Long)
    
    Private _PercentValue As System.Nullable(Of Double)
    
    Private _DatePayMemberCore As String
    
    Private _MemberValueComment As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _UserInfo As String
    
    Private _RefPayNo As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _UserConfirmDateTime As String
    
    Private _ReturnValue As System.Nullable(Of Long)
    
    Private _LetterNo As String
    
    Private _LetterComment As String
    
    Private _BI_MemberCoreToPay1 As EntityRef(Of BI_MemberCoreToPay)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        ' EntityRef is a structure, so both references start empty, neither loaded nor assigned;
        ' that is what allows the raw key setters to run until an association is set.
        Me._BI_MemberCoreToPay1 = CType(Nothing,EntityRef(Of BI_MemberCoreToPay))
        Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
    End Sub
    
    ''' <summary>
    ''' The database generates this identity on insert, and AutoSync.OnInsert writes it back into
    ''' _ID, so a new object reads 0 until inserted.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            ' No association guard is needed here because no reference in this class is tied to
            ' this column.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreToPay", DbType:="Int NOT NULL")>  _
    Public Property BI_MemberCoreToPay() As Integer
        Get
            Return Me._BI_MemberCoreToPay
        End Get
        Set
            ' Plain = comparison works here because the key is a non-nullable Integer, unlike the
            ' Nullable Equals calls used elsewhere.
            If ((Me._BI_MemberCoreToPay = value)  _
                        = false) Then
                ' After BI_MemberCoreToPay1 has been loaded or assigned, writing the number
                ' directly would leave key and object disagreeing, so it throws; change the parent
                ' through BI_MemberCoreToPay1 instead.
                If Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_MemberCoreToPay = value
                Me.SendPropertyChanged("BI_MemberCoreToPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValue", DbType:="BigInt")>  _
    Public Property MemberCoreValue() As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValue
        End Get
        Set
            If (Me._MemberCoreValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreValue = value
                Me.SendPropertyChanged("MemberCoreValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentValue", DbType:="Float")>  _
    Public Property PercentValue() As System.Nullable(Of Double)
        Get
            Return Me._PercentValue
        End Get
        Set
            ' Nullable(Of Double).Equals compares exactly, so a value differing only in its last
            ' bit counts as a change; 0.1 + 0.2 against 0.3 raises both events.
            If (Me._PercentValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentValue = value
                Me.SendPropertyChanged("PercentValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatePayMemberCore", DbType:="NVarChar(250)")>  _
    Public Property DatePayMemberCore() As String
        Get
            Return Me._DatePayMemberCore
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, so changing only letter case still
            ' raises both events.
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
    ''' NChar(10) is fixed length, so SQL Server pads a shorter value with spaces. A stored "abc"
    ''' comes back as "abc" followed by seven spaces, and String.Equals then treats assigning "abc"
    ''' again as a change.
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
    
    ''' <summary>
    ''' Same fixed ten-character column as ModifiedDate, with the same trailing-space padding on
    ''' values read back.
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
                ' Once MemberCore1 has been loaded or assigned, the key may only change through
                ' that reference, so a direct write throws instead of leaving key and object out
                ' of step.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReturnValue", DbType:="BigInt")>  _
    Public Property ReturnValue() As System.Nullable(Of Long)
        Get
            Return Me._ReturnValue
        End Get
        Set
            If (Me._ReturnValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ReturnValue = value
                Me.SendPropertyChanged("ReturnValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set
            If (String.Equals(Me._LetterNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterComment", DbType:="NVarChar(2500)")>  _
    Public Property LetterComment() As String
        Get
            Return Me._LetterComment
        End Get
        Set
            If (String.Equals(Me._LetterComment, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterComment = value
                Me.SendPropertyChanged("LetterComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestToPay", Storage:="_BI_MemberCoreToPay1", ThisKey:="BI_MemberCoreToPay", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_MemberCoreToPay1() As BI_MemberCoreToPay
        Get
            Return Me._BI_MemberCoreToPay1.Entity
        End Get
        Set
            Dim previousValue As BI_MemberCoreToPay = Me._BI_MemberCoreToPay1.Entity
            ' The body also runs when the reference was never loaded or assigned, even if both
            ' sides are Nothing, so the first assignment always marks it assigned and later raw
            ' writes to BI_MemberCoreToPay throw.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before Remove means that if removal calls back into
                    ' this setter, it finds Nothing already in place and returns without repeating
                    ' the work.
                    Me._BI_MemberCoreToPay1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._BI_MemberCoreToPay1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new parent's collection and copying its ID keeps both sides
                    ' and the column consistent; assigning a parent whose ID is 12 sets
                    ' BI_MemberCoreToPay to 12 without a separate event for that column.
                    value.MemberCoreActivityRequestToPays.Add(Me)
                    Me._BI_MemberCoreToPay = value.ID
                Else
                    ' CType(Nothing, Integer) is 0, not a null, because the key is non-nullable; a
                    ' cleared parent leaves BI_MemberCoreToPay at 0, and that 0 is what is saved.
                    Me._BI_MemberCoreToPay = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("BI_MemberCoreToPay1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivityRequestToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same first-assignment rule as BI_MemberCoreToPay1: an unloaded reference always
            ' takes the assignment, even of Nothing, and is then marked assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Cleared before Remove so that a callback from the old MemberCore's
                    ' collection into this setter sees Nothing already assigned and does nothing.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityRequestToPays.Add(Me)
                    ' Copies the parent's Decimal ID into the nullable column, so MemberCore
                    ' always matches MemberCore1 after this setter.
                    Me._MemberCore = value.ID
                Else
                    ' Clearing the parent sets the nullable key to Nothing, so the row is saved
                    ' with a null MemberCore.
                    Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when at least one handler is attached, and it always carries
        ' the shared nameless args.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, MemberCoreActivityRequestToPay.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds fresh args carrying the property's name, so listeners can tell which member was
    ''' written; association setters pass the association's name, not the key column's.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
