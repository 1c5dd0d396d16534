' Maps one row of the dbo.ElectricRequestPost table for LINQ to SQL. The row holds a post's web
' address, its date and time as text, an inquiry number, an error code and message, a result, and
' an optional link to an ElectricRequest. Each column setter ignores a value equal to the current
' one; otherwise it raises PropertyChanging before writing the field and PropertyChanged after,
' which is how a DataContext learns of edits. The ElectricRequest key column and the
' ElectricRequest1 reference describe the same link. The reference setter keeps the key and the
' parent's ElectricRequestPosts collection in step, and the key setter refuses changes once the
' reference is loaded or assigned.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ElectricRequestPost")> _
Public Class ElectricRequestPost
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging raise, so
    ''' nothing is allocated per change, but listeners cannot tell from it which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As System.Nullable(Of Decimal)

    Private _MW_ElectricPostType As System.Nullable(Of Short)

    Private _WebURL As String

    Private _PostDate As String

    Private _PostTime As String

    Private _InquiryNo As String

    Private _ErrorCode As String

    Private _ErrorMassage As String

    Private _Result As String

    ''' <summary>
    ''' Holds the parent ElectricRequest, loaded on demand or assigned in code; the association
    ''' attribute pairs it with _ElectricRequest as the key.
    ''' </summary>
    Private _ElectricRequest1 As EntityRef(Of ElectricRequest)

    Public Sub New()
        MyBase.New()
        ' The reference starts neither loaded nor assigned, which is what lets the ElectricRequest
        ' key be set freely until ElectricRequest1 is first used.
        Me._ElectricRequest1 = New EntityRef(Of ElectricRequest)()
    End Sub

    ''' <summary>
    ''' ID is not marked as database generated, so a caller must give it a value before inserting
    ''' the row.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Decimal(36,0) NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Decimal comparison is by value: assigning 5.0 when the field holds 5 counts as no
            ' change and raises no events.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._ElectricRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
            ' does nothing.
            If (Me._ElectricRequest.Equals(value) = False) Then
                ' Changing the raw key while a parent entity is loaded or assigned would leave the
                ' key and the reference disagreeing, so the change is rejected; change
                ' ElectricRequest1 instead.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ElectricRequest = value
                Me.SendPropertyChanged("ElectricRequest")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_ElectricPostType", DbType:="SmallInt")> _
    Public Property MW_ElectricPostType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ElectricPostType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ElectricPostType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_ElectricPostType = value
                Me.SendPropertyChanged("MW_ElectricPostType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter makes no length check against the NVarChar(250) column; that limit is met only
    ''' when the row is written to the database.
    ''' </summary>
    <Column(Storage:="_WebURL", DbType:="NVarChar(250)")> _
    Public Property WebURL() As String
        Get
            Return Me._WebURL
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and tells Nothing apart from an empty
            ' string: with _WebURL Nothing, assigning "" counts as a change and raises both
            ' events.
            If (String.Equals(Me._WebURL, value) = False) Then
                Me.SendPropertyChanging()
                Me._WebURL = value
                Me.SendPropertyChanged("WebURL")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date and time are kept as free text rather than date types, so this class does no parsing or
    ''' format check on them.
    ''' </summary>
    <Column(Storage:="_PostDate", DbType:="NVarChar(250)")> _
    Public Property PostDate() As String
        Get
            Return Me._PostDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PostDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PostDate = value
                Me.SendPropertyChanged("PostDate")
            End If
        End Set
    End Property

    <Column(Storage:="_PostTime", DbType:="NVarChar(250)")> _
    Public Property PostTime() As String
        Get
            Return Me._PostTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PostTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PostTime = value
                Me.SendPropertyChanged("PostTime")
            End If
        End Set
    End Property

    <Column(Storage:="_InquiryNo", DbType:="NVarChar(250)")> _
    Public Property InquiryNo() As String
        Get
            Return Me._InquiryNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._InquiryNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._InquiryNo = value
                Me.SendPropertyChanged("InquiryNo")
            End If
        End Set
    End Property

    <Column(Storage:="_ErrorCode", DbType:="NVarChar(250)")> _
    Public Property ErrorCode() As String
        Get
            Return Me._ErrorCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ErrorCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._ErrorCode = value
                Me.SendPropertyChanged("ErrorCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other text columns, this one maps to NVarChar(MAX), so long error text is not
    ''' held to a 250-character limit.
    ''' </summary>
    <Column(Storage:="_ErrorMassage", DbType:="NVarChar(MAX)")> _
    Public Property ErrorMassage() As String
        Get
            Return Me._ErrorMassage
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ErrorMassage, value) = False) Then
                Me.SendPropertyChanging()
                Me._ErrorMassage = value
                Me.SendPropertyChanged("ErrorMassage")
            End If
        End Set
    End Property

    <Column(Storage:="_Result", DbType:="NVarChar(250)")> _
    Public Property Result() As String
        Get
            Return Me._Result
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Result, value) = False) Then
                Me.SendPropertyChanging()
                Me._Result = value
                Me.SendPropertyChanged("Result")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey and OtherKey tie the local ElectricRequest column to the parent's ID, and
    ''' IsForeignKey marks this side as the child that stores the key.
    ''' </summary>
    <Association(Name:="ElectricRequest_ElectricRequestPost", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity
        End Get
        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
            ' The body runs when the parent differs, or when the reference was never loaded or
            ' assigned, so even assigning Nothing to a new object records the link as set and
            ' clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old parent's collection is updated, so
                    ' that update never sees this object still pointing at the old parent.
                    Me._ElectricRequest1.Entity = Nothing
                    previousValue.ElectricRequestPosts.Remove(Me)
                End If
                Me._ElectricRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The object joins the new parent's collection and takes its ID; for example,
                    ' a parent with ID 42 leaves ElectricRequest = 42. The field is written
                    ' directly, which skips the key setter's guard and its events.
                    value.ElectricRequestPosts.Add(Me)
                    Me._ElectricRequest = value.ID
                Else
                    Me._ElectricRequest = Nothing
                End If
                Me.SendPropertyChanged("ElectricRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before each field write so a change tracker can capture the original state; nothing
    ''' is raised when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object named after the property is sent once the new value is stored.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
