''' <summary>
''' Maps rows of the Education.Media table to objects for LINQ to SQL, with scalar columns plus two
''' many-to-one links: to MediaType through MediaTypeID and to TableType through TableTypeID. Each
''' scalar setter writes its field only when the value changes, bracketed by PropertyChanging and
''' PropertyChanged. The reference setters keep each link consistent in both directions, moving this
''' object between the Medias collections of the old and new parent and copying the parent's key
''' into the foreign-key field. The key setters refuse a change once the matching reference has been
''' loaded or assigned. TableID is a plain column with no association.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Media")>  _
Public Class Media
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared argument with an empty name, reused for every changing notification from any Media
    ''' object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _MediaID As Integer
    
    Private _TableTypeID As Global.System.Nullable(Of Byte)
    
    Private _TableID As Global.System.Nullable(Of Long)
    
    Private _MediaTypeID As Global.System.Nullable(Of Byte)
    
    Private _Name As String
    
    Private _Path As String
    
    Private _Thumbnail As String
    
    Private _Alt As String
    
    Private _Title As String
    
    Private _FACreateDate As String
    
    Private _CreateDate As Global.System.Nullable(Of Date)
    
    Private _CreateTime As Global.System.Nullable(Of Global.System.TimeSpan)
    
    Private _Delr As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' EntityRef is a structure wrapping the referenced MediaType. It also records whether the
    ''' reference was ever loaded or assigned, which the setters below read through
    ''' HasLoadedOrAssignedValue.
    ''' </summary>
    Private _MediaType As Global.System.Data.Linq.EntityRef(Of MediaType)
    
    Private _TableType As Global.System.Data.Linq.EntityRef(Of TableType)
    
    Public Sub New()
        MyBase.New
        ' Resets both references to the structure's default, holding no entity and marked as
        ' neither loaded nor assigned, so the foreign-key setters stay open until a reference is
        ' set.
        Me._MediaType = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MediaType))
        Me._TableType = CType(Nothing,Global.System.Data.Linq.EntityRef(Of TableType))
    End Sub
    
    ''' <summary>
    ''' Database-generated identity, copied back into _MediaID after insert by AutoSync.OnInsert
    ''' without passing through this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MediaID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property MediaID() As Integer
        Get
            Return Me._MediaID
        End Get
        Set
            If ((Me._MediaID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MediaID = value
                Me.SendPropertyChanged("MediaID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TableTypeID", DbType:="TinyInt")>  _
    Public Property TableTypeID() As Global.System.Nullable(Of Byte)
        Get
            Return Me._TableTypeID
        End Get
        Set
            ' Once TableType holds a loaded or assigned reference, a raw key change could make the
            ' two disagree, so the setter throws instead. Change the TableType property, which
            ' updates this field itself. Assigning the current value passes the equality test and
            ' never reaches the check.
            If (Me._TableTypeID.Equals(value) = false) Then
                If Me._TableType.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._TableTypeID = value
                Me.SendPropertyChanged("TableTypeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' BigInt column with no association attribute, so no reference has to be kept in step with it
    ''' and the setter has no foreign-key check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TableID", DbType:="BigInt")>  _
    Public Property TableID() As Global.System.Nullable(Of Long)
        Get
            Return Me._TableID
        End Get
        Set
            If (Me._TableID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TableID = value
                Me.SendPropertyChanged("TableID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MediaTypeID", DbType:="TinyInt")>  _
    Public Property MediaTypeID() As Global.System.Nullable(Of Byte)
        Get
            Return Me._MediaTypeID
        End Get
        Set
            ' Same guard as TableTypeID: after MediaType is set to an object whose MediaTypeID is
            ' 3, assigning 4 here throws, while assigning 3 passes the equality test and does
            ' nothing.
            If (Me._MediaTypeID.Equals(value) = false) Then
                If Me._MediaType.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MediaTypeID = value
                Me.SendPropertyChanged("MediaTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Path", DbType:="NVarChar(500)")>  _
    Public Property Path() As String
        Get
            Return Me._Path
        End Get
        Set
            ' Ordinal string comparison: Nothing over Nothing is no change, while "a.jpg" over
            ' "A.jpg" is one.
            If (String.Equals(Me._Path, value) = false) Then
                Me.SendPropertyChanging
                Me._Path = value
                Me.SendPropertyChanged("Path")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Thumbnail", DbType:="NVarChar(500)")>  _
    Public Property Thumbnail() As String
        Get
            Return Me._Thumbnail
        End Get
        Set
            If (String.Equals(Me._Thumbnail, value) = false) Then
                Me.SendPropertyChanging
                Me._Thumbnail = value
                Me.SendPropertyChanged("Thumbnail")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Alt", DbType:="NVarChar(50)")>  _
    Public Property Alt() As String
        Get
            Return Me._Alt
        End Get
        Set
            If (String.Equals(Me._Alt, value) = false) Then
                Me.SendPropertyChanging
                Me._Alt = value
                Me.SendPropertyChanged("Alt")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Title", DbType:="NVarChar(50)")>  _
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set
            If (String.Equals(Me._Title, value) = false) Then
                Me.SendPropertyChanging
                Me._Title = value
                Me.SendPropertyChanged("Title")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared NOT NULL with CanBeNull false in the mapping, unlike the other text columns; the
    ''' setter itself still accepts Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10) NOT NULL", CanBeNull:=false)>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            If (String.Equals(Me._FACreateDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
    Public Property CreateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set
            ' Nullable comparison, shared by CreateTime and Delr: empty over empty is no change,
            ' and empty against a value is one.
            If (Me._CreateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
    Public Property CreateTime() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set
            If (Me._CreateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>  _
    Public Property Delr() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set
            If (Me._Delr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as holding the key: MediaTypeID here is matched against
    ''' MediaTypeID on MediaType, so each Media points to at most one MediaType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MediaType_Media", Storage:="_MediaType", ThisKey:="MediaTypeID", OtherKey:="MediaTypeID", IsForeignKey:=true)>  _
    Public Property MediaType() As MediaType
        Get
            Return Me._MediaType.Entity
        End Get
        Set
            Dim previousValue As MediaType = Me._MediaType.Entity
            ' Proceeds when the value differs or when the reference was never loaded or assigned.
            ' The second case lets even a first assignment of Nothing run, which marks the
            ' reference as assigned and locks the MediaTypeID setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MediaType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clearing the reference before removing this object from the old parent's
                    ' Medias means that if the removal leads back into this setter, old and new
                    ' values already match and the reentry does nothing.
                    Me._MediaType.Entity = Nothing
                    previousValue.Medias.Remove(Me)
                End If
                Me._MediaType.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Added only after the reference is set, for the same reason: a reentry from
                    ' the collection finds the value already in place and stops.
                    value.Medias.Add(Me)
                    ' Written to the field directly because the MediaTypeID setter would now
                    ' throw. A MediaType whose MediaTypeID is 3 leaves _MediaTypeID at 3, and
                    ' Nothing leaves it empty; no separate MediaTypeID notification is raised.
                    Me._MediaTypeID = value.MediaTypeID
                Else
                    Me._MediaTypeID = CType(Nothing,Global.System.Nullable(Of Byte))
                End If
                Me.SendPropertyChanged("MediaType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the MediaType property step for step, with TableTypeID as the key on both sides and
    ''' the parent's Medias collection as the other end.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TableType_Media", Storage:="_TableType", ThisKey:="TableTypeID", OtherKey:="TableTypeID", IsForeignKey:=true)>  _
    Public Property TableType() As TableType
        Get
            Return Me._TableType.Entity
        End Get
        Set
            Dim previousValue As TableType = Me._TableType.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TableType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._TableType.Entity = Nothing
                    previousValue.Medias.Remove(Me)
                End If
                Me._TableType.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.Medias.Add(Me)
                    ' A direct field write keeps the key equal to the new parent's TableTypeID
                    ' without tripping the guard in the TableTypeID setter.
                    Me._TableTypeID = value.TableTypeID
                Else
                    Me._TableTypeID = CType(Nothing,Global.System.Nullable(Of Byte))
                End If
                Me.SendPropertyChanged("TableType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Overloads Sub SendPropertyChanging()
        ' Handlers run before the field changes, which is when a tracking DataContext needs to
        ' hear of it.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, Media.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Overloads Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' A fresh argument per call carries the name of the property written; the reference
            ' setters pass "MediaType" or "TableType", not the key names.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
