' Maps one row of dbo.MemberCoreMassageComment to an object that LINQ to SQL can load, track and
' write back. Each column property compares the incoming value with its backing field. Only when
' they differ does it raise PropertyChanging, store the value and raise PropertyChanged, which is
' how a tracking data context learns which columns to update. The MemberCoreMassage key column and
' the MemberCoreMassage1 reference describe the same link. The reference setter keeps the key and
' the parent's MemberCoreMassageComments collection in step, and once the reference holds a value
' the key can no longer be set directly.
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreMassageComment")> _
Public Class MemberCoreMassageComment
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification, so listeners get an empty
    ''' property name and learn only that something on this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreMassage As System.Nullable(Of Decimal)

    Private _Comment As String

    Private _FileUrl As String

    Private _CommentDateTime As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Holds the parent object, either loaded or assigned through MemberCoreMassage1; its
    ''' HasLoadedOrAssignedValue flag is what locks the MemberCoreMassage key column.
    ''' </summary>
    Private _MemberCoreMassage1 As EntityRef(Of MemberCoreMassage)

    Public Sub New()
        MyBase.New()
        ' The reference must exist before any property is used, since both the key setter and the
        ' reference setter read it.
        Me._MemberCoreMassage1 = New EntityRef(Of MemberCoreMassage)()
    End Sub

    ''' <summary>
    ''' The database fills this identity column on insert and AutoSync copies the value back into
    ''' _ID afterwards, so a new object reads 0 until its insert has been submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Skipping equal values keeps a repeated assignment from raising events or marking the
            ' row as modified.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(36,0) holds whole numbers only; this raw key is the column the MemberCoreMassage1
    ''' association matches against the parent's ID.
    ''' </summary>
    <Column(Storage:="_MemberCoreMassage", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreMassage() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreMassage
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' does nothing.
            If (Me._MemberCoreMassage.Equals(value) = False) Then
                ' Once the parent object is loaded or assigned, the key may change only through
                ' MemberCoreMassage1; changing it here would let key and reference disagree, so
                ' the setter throws instead.
                If (Me._MemberCoreMassage1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Raised before the field is overwritten, so a tracking data context can record
                ' the original value first.
                Me.SendPropertyChanging()
                Me._MemberCoreMassage = value
                Me.SendPropertyChanged("MemberCoreMassage")
            End If
        End Set
    End Property

    <Column(Storage:="_Comment", DbType:="NVarChar(500)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            ' String.Equals tells Nothing apart from an empty string, so replacing Nothing with an
            ' empty string counts as a change and is tracked.
            If (String.Equals(Me._Comment, value) = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_CommentDateTime", DbType:="NVarChar(250)")> _
    Public Property CommentDateTime() As String
        Get
            Return Me._CommentDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CommentDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._CommentDateTime = value
                Me.SendPropertyChanged("CommentDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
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

    ''' <summary>
    ''' NChar(10) is fixed length: SQL Server pads shorter values with spaces, so a value read back
    ''' may not equal the string that was written.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Column(Storage:="_Creator", DbType:="Int")> _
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

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

    <Association(Name:="MemberCoreMassage_MemberCoreMassageComment", Storage:="_MemberCoreMassage1", ThisKey:="MemberCoreMassage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreMassage1() As MemberCoreMassage
        Get
            Return Me._MemberCoreMassage1.Entity
        End Get
        Set(ByVal value As MemberCoreMassage)
            Dim previousValue As MemberCoreMassage = Me._MemberCoreMassage1.Entity
            ' The second test lets the body run even for an equal value while the reference has
            ' never been loaded or assigned; assigning Nothing then still marks it assigned and
            ' clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreMassage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Clearing the reference before removing this row from the old parent's
                    ' collection means a call back into this setter with Nothing finds old and new
                    ' values equal and stops.
                    Me._MemberCoreMassage1.Entity = Nothing
                    previousValue.MemberCoreMassageComments.Remove(Me)
                End If
                Me._MemberCoreMassage1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Adding to the new parent's collection keeps the other side of the link in
                    ' step, and the key is then copied from the parent's current ID.
                    value.MemberCoreMassageComments.Add(Me)
                    Me._MemberCoreMassage = value.ID
                Else
                    ' With no parent the key becomes Nothing, so the row is written with a null
                    ' link.
                    Me._MemberCoreMassage = CType(Nothing, Decimal?)
                End If
                Me.SendPropertyChanged("MemberCoreMassage1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter goes through these two methods, so an override in a derived class changes
    ''' notification for all properties at once.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
