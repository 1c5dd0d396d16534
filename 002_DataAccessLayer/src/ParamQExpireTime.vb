' Maps the dbo.ParamQExpireTime table as a LINQ to SQL entity, one object per row. Each column
' setter compares the incoming value with the stored one and, only on a real change, raises
' PropertyChanging before writing the field and PropertyChanged with the property name afterwards.
' A DataContext can use these events to snapshot and track edits. The nullable key column
' MW_BaseGroupProjectType and the association property MW_BaseGroupProjectType1 share state.
' Assigning the association rewrites the key and keeps the parent's ParamQExpireTimes collection
' in step. Setting the key directly is refused once the association holds a loaded or assigned
' value.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System
Imports System.Collections.Generic


''' <summary>
''' The table attribute binds the class to dbo.ParamQExpireTime, and each ColumnAttribute's Storage
''' names the private field that LINQ to SQL reads and writes directly.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ParamQExpireTime")>  _
Public Class ParamQExpireTime
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As Short

    Private _MW_BaseGroupProjectType As System.Nullable(Of Short)

    Private _DurationInDay As System.Nullable(Of Short)

    Private _FromDate As String

    Private _EndDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Holds the related parent row, if any. Its HasLoadedOrAssignedValue flag is what both the key
    ''' setter and the association setter check.
    ''' </summary>
    Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)

    Public Sub New()
        MyBase.New
        ' Starts from the default EntityRef, so no parent is loaded or assigned until the
        ' association is read from the database or set.
        Me._MW_BaseGroupProjectType1 = CType(Nothing,EntityRef(Of MW_BaseGroupProjectType))
    End Sub

    ''' <summary>
    ''' The database generates this identity key, and AutoSync.OnInsert copies the generated number
    ''' back into _ID after an insert.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the value already held raises no events, so the row is not marked as
            ' changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
    Public Property MW_BaseGroupProjectType As System.Nullable(Of Short)
        Get
            Return Me._MW_BaseGroupProjectType
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal, so clearing an already empty
            ' key does nothing.
            If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
                ' Changing the raw key while a parent object is attached would leave the two out
                ' of step. The setter throws here, so callers must change the parent through
                ' MW_BaseGroupProjectType1.
                If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_BaseGroupProjectType = value
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInDay", DbType:="SmallInt")>  _
    Public Property DurationInDay As System.Nullable(Of Short)
        Get
            Return Me._DurationInDay
        End Get
        Set
            If (Me._DurationInDay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DurationInDay = value
                Me.SendPropertyChanged("DurationInDay")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
    Public Property FromDate As String
        Get
            Return Me._FromDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so a
            ' change in letter case alone counts as a change.
            If (String.Equals(Me._FromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
    Public Property EndDate As String
        Get
            Return Me._EndDate
        End Get
        Set
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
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
    ''' The NChar(10) column holds exactly ten characters, so SQL Server pads shorter values with
    ''' spaces, and longer values do not fit.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate As String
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

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator As System.Nullable(Of Integer)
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

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate As String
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

    <System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_ParamQExpireTime", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_BaseGroupProjectType1 As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType1.Entity
        End Get
        Set
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
            ' Also proceeds when nothing has been loaded or assigned yet, so a first assignment,
            ' even of Nothing, marks the reference as assigned and raises events.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' Entity is cleared before Remove. If Remove re-enters this setter with Nothing,
                ' it finds an equal, assigned value and skips.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_BaseGroupProjectType1.Entity = Nothing
                    previousValue.ParamQExpireTimes.Remove(Me)
                End If
                Me._MW_BaseGroupProjectType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Adds this row to the new parent's collection so both sides of the link agree
                    ' in memory.
                    value.ParamQExpireTimes.Add(Me)
                    ' Writes the backing field rather than the key property, whose setter would
                    ' throw now that a parent is assigned. For example, a parent with ID 5 stores
                    ' 5 here.
                    Me._MW_BaseGroupProjectType = value.ID
                Else
                    ' With no parent, the foreign key column is cleared to Nothing.
                    Me._MW_BaseGroupProjectType = CType(Nothing,Nullable(Of Short))
                End If
                ' Only the association's name is reported, even though the key column changed too.
                Me.SendPropertyChanged("MW_BaseGroupProjectType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty name serves every changing notification, so listeners
    ''' learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event,
        ' and it is Nothing while there are no subscribers.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal [propertyName] As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Unlike the changing notification, each call builds new arguments carrying the
            ' specific property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs([propertyName]))
        End If
    End Sub
End Class
