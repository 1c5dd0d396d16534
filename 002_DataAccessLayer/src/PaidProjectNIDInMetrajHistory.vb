' Maps rows of the dbo.PaidProjectNIDInMetrajHistory table to objects for LINQ to SQL. Each column
' property keeps its value in a private field and raises a changing and a changed notification
' only when the new value differs from the stored one, so the DataContext can track edits. Two
' nullable key columns are each paired with an EntityRef association property. Setting an
' association writes its key field and moves this object between the parents' child collections.
' Once a reference has been loaded or assigned, setting its raw key throws, so that key must be
' changed through the association from then on.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Storage names in the Column attributes let LINQ to SQL read and write the private fields
''' directly when it loads rows, so these setters and their notifications run only for code that
''' assigns the properties.
''' </summary>
<Table(Name:="dbo.PaidProjectNIDInMetrajHistory")> _
Public Class PaidProjectNIDInMetrajHistory
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' Holds the identity value created by the database. It keeps the Decimal default of zero until
    ''' the insert is submitted.
    ''' </summary>
    Private _ID As Decimal

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _MetrajPaid As System.Nullable(Of Double)

    Private _Modifier As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates are stored as text in NChar(10) columns. SQL Server pads fixed-width values, so a
    ''' 6-character value saved here reads back with 4 trailing spaces.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Comment As String

    ''' <summary>
    ''' This raw key and the EntityRef in _BI_PaidProjectNIDInMetrajType1 describe the same link.
    ''' The setters below keep the two in step.
    ''' </summary>
    Private _BI_PaidProjectNIDInMetrajType As System.Nullable(Of Integer)

    Private _FileUrl As String

    Private _TotalMetrajProjectNID As System.Nullable(Of Integer)

    Private _MW_PaidMetrajType As System.Nullable(Of Short)

    Private _ReqDate As String

    Private _RefNoBefore As String

    Private _TotalFloorProjectNID As System.Nullable(Of Integer)

    ''' <summary>
    ''' An EntityRef holds the loaded or assigned parent object. Its HasLoadedOrAssignedValue flag
    ''' decides whether the raw key may still be set directly.
    ''' </summary>
    Private _BI_PaidProjectNIDInMetrajType1 As EntityRef(Of BI_PaidProjectNIDInMetrajType)

    Private _MW_PaidMetrajType1 As EntityRef(Of MW_PaidMetrajType)
#End Region

    ''' <summary>
    ''' Creates empty EntityRefs, which start with nothing loaded or assigned. On a fresh object the
    ''' key setters therefore work until a reference is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_PaidProjectNIDInMetrajType1 = New EntityRef(Of BI_PaidProjectNIDInMetrajType)()
        Me._MW_PaidMetrajType1 = New EntityRef(Of MW_PaidMetrajType)()
        Return
    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' IsDbGenerated makes the insert leave this column out. AutoSync.OnInsert copies the generated
    ''' identity back into _ID after SubmitChanges.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As [Decimal]
        Get
            Return Me._ID
        End Get

        Set(value As [Decimal])
            If ((Me._ID = value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of [Decimal])
        Get
            Return Me._ProjectNID
        End Get

        Set(value As System.Nullable(Of [Decimal]))
            ' Nullable Equals treats two Nothing values as equal. Assigning Nothing to a key that
            ' is already null therefore raises no events.
            If (Me._ProjectNID.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_MetrajPaid", DbType:="Float")> _
    Public Property MetrajPaid() As System.Nullable(Of Double)
        Get
            Return Me._MetrajPaid
        End Get

        Set(value As System.Nullable(Of Double))
            ' Equals counts NaN as equal to NaN, unlike the = operator. Assigning Double.NaN over
            ' a stored NaN does nothing.
            If (Me._MetrajPaid.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._MetrajPaid = value
                Me.SendPropertyChanged("MetrajPaid")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get

        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Changing "a" to "A" counts as a change, and Nothing to an empty string does too.
            If (String.Equals(Me._ModifiedDate, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get

        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_Comment", DbType:="NVarChar(2500)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get

        Set(value As String)
            If (String.Equals(Me._Comment, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_BI_PaidProjectNIDInMetrajType", DbType:="Int")> _
    Public Property BI_PaidProjectNIDInMetrajType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_PaidProjectNIDInMetrajType
        End Get

        Set(value As System.Nullable(Of Integer))
            ' The check runs only when the value actually changes, so reassigning the current key
            ' never throws, even when the reference is loaded.
            If (Me._BI_PaidProjectNIDInMetrajType.Equals(value) _
                    = False) Then
                ' Throws once the parent object is loaded or assigned, even if it was assigned
                ' Nothing. This keeps the key from disagreeing with the referenced object. After
                ' that point, change the link through BI_PaidProjectNIDInMetrajType1.
                If Me._BI_PaidProjectNIDInMetrajType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._BI_PaidProjectNIDInMetrajType = value
                Me.SendPropertyChanged("BI_PaidProjectNIDInMetrajType")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get

        Set(value As String)
            If (String.Equals(Me._FileUrl, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_TotalMetrajProjectNID", DbType:="Int")> _
    Public Property TotalMetrajProjectNID() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMetrajProjectNID
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._TotalMetrajProjectNID.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._TotalMetrajProjectNID = value
                Me.SendPropertyChanged("TotalMetrajProjectNID")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_MW_PaidMetrajType", DbType:="SmallInt")> _
    Public Property MW_PaidMetrajType() As System.Nullable(Of Short)
        Get
            Return Me._MW_PaidMetrajType
        End Get

        Set(value As System.Nullable(Of Short))
            ' Same rule as the other key: an unchanged value passes silently.
            If (Me._MW_PaidMetrajType.Equals(value) _
                    = False) Then
                ' Once MW_PaidMetrajType1 has been loaded or assigned, the link can only be
                ' changed through that property.
                If Me._MW_PaidMetrajType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._MW_PaidMetrajType = value
                Me.SendPropertyChanged("MW_PaidMetrajType")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_ReqDate", DbType:="NVarChar(250)")> _
    Public Property ReqDate() As String
        Get
            Return Me._ReqDate
        End Get

        Set(value As String)
            If (String.Equals(Me._ReqDate, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._ReqDate = value
                Me.SendPropertyChanged("ReqDate")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_RefNoBefore", DbType:="NVarChar(250)")> _
    Public Property RefNoBefore() As String
        Get
            Return Me._RefNoBefore
        End Get

        Set(value As String)
            If (String.Equals(Me._RefNoBefore, value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._RefNoBefore = value
                Me.SendPropertyChanged("RefNoBefore")
            End If

            Return
        End Set
    End Property

    <Column(Storage:="_TotalFloorProjectNID", DbType:="Int")> _
    Public Property TotalFloorProjectNID() As System.Nullable(Of Integer)
        Get
            Return Me._TotalFloorProjectNID
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._TotalFloorProjectNID.Equals(value) _
                    = False) Then
                Me.SendPropertyChanging()
                Me._TotalFloorProjectNID = value
                Me.SendPropertyChanged("TotalFloorProjectNID")
            End If

            Return
        End Set
    End Property

    <Association(Name:="BI_PaidProjectNIDInMetrajType_PaidProjectNIDInMetrajHistory", Storage:="_BI_PaidProjectNIDInMetrajType1", ThisKey:="BI_PaidProjectNIDInMetrajType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_PaidProjectNIDInMetrajType1() As BI_PaidProjectNIDInMetrajType
        Get
            Return Me._BI_PaidProjectNIDInMetrajType1.Entity
        End Get

        Set(value As BI_PaidProjectNIDInMetrajType)
            ' The old parent is captured first so it can be detached after the reference is
            ' cleared.
            Dim previousValue As BI_PaidProjectNIDInMetrajType = Me._BI_PaidProjectNIDInMetrajType1.Entity
            ' The second test lets the first assignment through even when the value equals the
            ' current Nothing. For example, on a new object, setting Nothing marks the EntityRef
            ' as assigned and clears the key, which later blocks the raw key setter.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_PaidProjectNIDInMetrajType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Clears the reference before calling Remove. While the old parent's collection is
                ' being updated, this object already no longer points at it.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_PaidProjectNIDInMetrajType1.Entity = Nothing
                    previousValue.PaidProjectNIDInMetrajHistories.Remove(Me)
                End If

                Me._BI_PaidProjectNIDInMetrajType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adds this object to the new parent's collection, then copies the parent's ID
                    ' into the key field. It writes the field directly because the key property
                    ' setter would now throw, the EntityRef having just been assigned.
                    value.PaidProjectNIDInMetrajHistories.Add(Me)
                    Me._BI_PaidProjectNIDInMetrajType = value.ID
                Else
                    ' Clearing the reference also clears the key, so saving stores a null foreign
                    ' key.
                    Me._BI_PaidProjectNIDInMetrajType = CType(Nothing, System.Nullable(Of Integer))
                End If

                ' Only the association name is reported as changed. The key field it rewrote
                ' raises no event of its own.
                Me.SendPropertyChanged("BI_PaidProjectNIDInMetrajType1")
            End If

            Return
        End Set
    End Property

    <Association(Name:="MW_PaidMetrajType_PaidProjectNIDInMetrajHistory", Storage:="_MW_PaidMetrajType1", ThisKey:="MW_PaidMetrajType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_PaidMetrajType1() As MW_PaidMetrajType
        Get
            Return Me._MW_PaidMetrajType1.Entity
        End Get

        Set(value As MW_PaidMetrajType)
            ' Works the same way as BI_PaidProjectNIDInMetrajType1: detach from the old parent,
            ' attach to the new one, then sync _MW_PaidMetrajType.
            Dim previousValue As MW_PaidMetrajType = Me._MW_PaidMetrajType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_PaidMetrajType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_PaidMetrajType1.Entity = Nothing
                    previousValue.PaidProjectNIDInMetrajHistories.Remove(Me)
                End If

                Me._MW_PaidMetrajType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PaidProjectNIDInMetrajHistories.Add(Me)
                    ' The parent's ID is written straight into the SmallInt key field, bypassing
                    ' the MW_PaidMetrajType setter and its exception.
                    Me._MW_PaidMetrajType = value.ID
                Else
                    Me._MW_PaidMetrajType = CType(Nothing, System.Nullable(Of Short))
                End If

                Me.SendPropertyChanged("MW_PaidMetrajType1")
            End If

            Return
        End Set
    End Property
#End Region

#Region "Standard InotifyPropertyChanged/INotifyPropertyChanging Stuff"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every changing notification.
    ''' Listeners learn that something is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called before each field write. LINQ to SQL listens to PropertyChanging to keep the original
    ''' values it needs when building updates.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's delegate field and is Nothing while no handler is
        ' attached. In that case nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

        Return
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this builds new event arguments carrying the property name
    ''' on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

        Return
    End Sub
#End Region

End Class
