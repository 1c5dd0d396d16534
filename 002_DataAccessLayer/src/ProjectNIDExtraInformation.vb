' Maps dbo.ProjectNIDExtraInformation rows for LINQ to SQL. A row carries an NID string, comment
' text, several dates held as strings, a file URL, creator and modifier numbers, and two foreign
' keys. Each key is paired with an entity reference: BI_NIDExtraInformationType (Integer) with
' BI_NIDExtraInformationType1, and ProjectNID (Decimal) with ProjectNID1. Setting a reference
' updates its key field and moves this object between the parents' ProjectNIDExtraInformations
' collections. A key setter throws once its reference is loaded or assigned. All setters skip
' notification when nothing changes, and otherwise raise PropertyChanging before storing and
' PropertyChanged after.
Option Explicit On
Option Strict On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDExtraInformation")>
Public Class ProjectNIDExtraInformation
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances and every PropertyChanging raise, so raising the event never
    ''' allocates; handlers get an empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _NID As String

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _CommentDate As String

    Private _Comment As String

    Private _BI_NIDExtraInformationType As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _NextDate As String

    Private _FileUrl As String

    ''' <summary>
    ''' Each of the two references is independent: loading one locks only its own key, not the
    ''' other.
    ''' </summary>
    Private _BI_NIDExtraInformationType1 As System.Data.Linq.EntityRef(Of BI_NIDExtraInformationType)

    Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' Both EntityRef structures start in their default state, so neither key is locked until
        ' its reference is read or assigned.
        Me._BI_NIDExtraInformationType1 = CType(Nothing, System.Data.Linq.EntityRef(Of BI_NIDExtraInformationType))
        Me._ProjectNID1 = CType(Nothing, System.Data.Linq.EntityRef(Of ProjectNID))

    End Sub

    ''' <summary>
    ''' Identity column filled by the database; AutoSync OnInsert copies the generated number into
    ''' _ID after insert, so new objects hold 0 before that.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If Decimal.Compare(Me._ID, value) <> 0 Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This NID column is declared NVarChar(50); the setter does not check length, so a longer
    ''' string is held in memory unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(50)")>
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(value As String)
            If String.Equals(Me._NID, value) = False Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals makes Nothing equal to Nothing, so re-clearing an empty key raises
            ' nothing.
            If Me._ProjectNID.Equals(value) = False Then
                ' Direct key edits are refused once ProjectNID1 holds a value, so the key and the
                ' referenced row cannot disagree.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommentDate", DbType:="NVarChar(50)")>
    Public Property CommentDate() As String
        Get
            Return Me._CommentDate
        End Get
        Set(value As String)
            ' Shared String.Equals handles Nothing on either side and compares ordinally, so any
            ' character difference, including case, counts as a change.
            If String.Equals(Me._CommentDate, value) = False Then
                Me.SendPropertyChanging()
                Me._CommentDate = value
                Me.SendPropertyChanged("CommentDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")>
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(value As String)
            If String.Equals(Me._Comment, value) = False Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_NIDExtraInformationType", DbType:="Int")>
    Public Property BI_NIDExtraInformationType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_NIDExtraInformationType
        End Get
        Set(value As System.Nullable(Of Integer))
            If Me._BI_NIDExtraInformationType.Equals(value) = False Then
                ' Same lock as for ProjectNID, tied to BI_NIDExtraInformationType1; assigning that
                ' reference first and then calling this setter with a different number throws.
                If Me._BI_NIDExtraInformationType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_NIDExtraInformationType = value
                Me.SendPropertyChanged("BI_NIDExtraInformationType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so SQL Server pads shorter values with trailing spaces; a value
    ''' read back can then differ from the unpadded string that was assigned, and reassigning the
    ''' unpadded string raises change events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If String.Equals(Me._CreatedDate, value) = False Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Modifier and Creator are plain nullable integers with no association, so they can be
            ' set freely at any time.
            If Me._Modifier.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If String.Equals(Me._ModifiedDate, value) = False Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As System.Nullable(Of Integer))
            If Me._Creator.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NextDate", DbType:="NChar(10)")>
    Public Property NextDate() As String
        Get
            Return Me._NextDate
        End Get
        Set(value As String)
            If String.Equals(Me._NextDate, value) = False Then
                Me.SendPropertyChanging()
                Me._NextDate = value
                Me.SendPropertyChanged("NextDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(value As String)
            ' The URL is stored as plain text without any check that it is well formed.
            If String.Equals(Me._FileUrl, value) = False Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_NIDExtraInformationType_ProjectNIDExtraInformation", Storage:="_BI_NIDExtraInformationType1", ThisKey:="BI_NIDExtraInformationType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_NIDExtraInformationType1() As BI_NIDExtraInformationType
        Get
            Return Me._BI_NIDExtraInformationType1.Entity
        End Get

        Set(value As BI_NIDExtraInformationType)
            Dim previousValue As BI_NIDExtraInformationType = Me._BI_NIDExtraInformationType1.Entity
            ' Runs when the parent changes, or when the same parent (even Nothing) is set on a
            ' reference never loaded or assigned; the second case marks the reference assigned,
            ' which then locks the key.
            If If(Object.Equals(previousValue, value), Me._BI_NIDExtraInformationType1.HasLoadedOrAssignedValue, False) = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    ' Cleared before removal so that, should the old parent's collection call back
                    ' into this setter, it sees no previous parent and returns.
                    Me._BI_NIDExtraInformationType1.Entity = Nothing
                    previousValue.ProjectNIDExtraInformations.Remove(Me)
                End If
                ' Assigning the new parent before Add lets a re-entrant call with the same value
                ' stop at the equality check.
                Me._BI_NIDExtraInformationType1.Entity = value
                If value IsNot Nothing Then
                    value.ProjectNIDExtraInformations.Add(Me)
                    ' Set through the field because the key setter would throw now that the
                    ' reference is assigned; value.ID is an Integer here, matching the Int column.
                    Me._BI_NIDExtraInformationType = value.ID
                Else
                    ' An empty Nullable(Of Integer) clears the key when the parent is removed, so
                    ' BI_NIDExtraInformationType reads Nothing.
                    Me._BI_NIDExtraInformationType = New System.Nullable(Of Integer)
                End If

                Me.SendPropertyChanged("BI_NIDExtraInformationType1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDExtraInformation", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get

        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' For example, replacing project A with project B runs the body: A loses this object
            ' from its collection, B gains it, and the key becomes B's ID.
            If If(Object.Equals(previousValue, value), Me._ProjectNID1.HasLoadedOrAssignedValue, False) = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    ' Emptied first so a call arriving back from the old parent's collection finds
                    ' nothing to remove and stops.
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDExtraInformations.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If value IsNot Nothing Then
                    value.ProjectNIDExtraInformations.Add(Me)
                    ' The key field is written directly, since the ProjectNID setter would now
                    ' throw; only ProjectNID1 gets a PropertyChanged.
                    Me._ProjectNID = value.ID
                Else
                    ' Assigning Nothing as the parent leaves ProjectNID as an empty Decimal
                    ' Nullable.
                    Me._ProjectNID = New System.Nullable(Of Decimal)
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property


    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The check against the event's hidden backing delegate skips the raise when no tracker or
        ' binding has subscribed.
        If Me.PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        ' A new args object is built for each PropertyChanged, carrying the exact property name
        ' given by the setter.
        If Me.PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
