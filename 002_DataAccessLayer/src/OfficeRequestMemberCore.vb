' Maps each row of the dbo.OfficeRequestMemberCore table to an object for LINQ to SQL. Each row
' has a database-generated key, five nullable foreign-key columns and some audit columns. Each
' foreign-key column is paired with an EntityRef that holds the related object. Every setter
' raises PropertyChanging before it writes and PropertyChanged after, which lets a change tracker
' see the value before and after the edit. Setting an association property moves this row from the
' old parent's OfficeRequestMemberCores collection to the new one and copies the new parent's ID
' into the raw key field. Once an association is loaded or assigned, the raw key setter refuses
' changes, so the key and the object cannot disagree.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.OfficeRequestMemberCore")> _
Public Class OfficeRequestMemberCore
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Every changing notification reuses this one shared instance with an empty property name, so
    ''' PropertyChanging listeners cannot tell which property is about to change; only
    ''' PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The primary key comes from an IDENTITY column. AutoSync.OnInsert reads the generated value
    ''' back into this field after the row is inserted.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Holds the raw key value that OfficeRequestFile1 also controls; the two are kept in step by
    ''' the setters below.
    ''' </summary>
    Private _OfficeRequestFile As System.Nullable(Of Decimal)
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _FingerDateAndTime As String
    
    ''' <summary>
    ''' This key is an Integer to match its Int column, unlike the Decimal(36,0) keys beside it.
    ''' </summary>
    Private _TemplateOfficeRequestFileHistory As System.Nullable(Of Integer)
    
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' CreatedDate and ModifiedDate are NChar(10) strings, not date types, and a fixed-length
    ''' column pads shorter values with trailing spaces.
    ''' </summary>
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Modifier and Creator have no association, so their setters have no foreign-key guard.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Each EntityRef holds the related parent object for one of the foreign-key fields above.
    ''' </summary>
    Private _OfficeRequestFile1 As EntityRef(Of OfficeRequestFile)
    
    Private _TemplateOfficeRequestFileHistory1 As EntityRef(Of TemplateOfficeRequestFileHistory)
    
    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        ' Resets each reference to the default EntityRef, which has no entity and
        ' HasLoadedOrAssignedValue False. While a reference stays in that state, its raw key
        ' setter is free to change the key.
        Me._OfficeRequestFile1 = CType(Nothing,EntityRef(Of OfficeRequestFile))
        Me._TemplateOfficeRequestFileHistory1 = CType(Nothing,EntityRef(Of TemplateOfficeRequestFileHistory))
        Me._ProjectNIDCopy1 = CType(Nothing,EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
        Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' The setter writes and notifies only on a real change, so assigning the current value
            ' does not mark the row as modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeRequestFile", DbType:="Decimal(36,0)")>  _
    Public Property OfficeRequestFile() As System.Nullable(Of Decimal)
        Get
            Return Me._OfficeRequestFile
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing,
            ' or 5 over 5, does nothing.
            If (Me._OfficeRequestFile.Equals(value) = false) Then
                ' If the related OfficeRequestFile has already been loaded or assigned, changing
                ' the raw key would leave it pointing at a different row than the loaded object.
                ' For example, after reading OfficeRequestFile1 on a row whose key is 7, setting
                ' this property to 8 throws; change OfficeRequestFile1 instead.
                If Me._OfficeRequestFile1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' The changing notification must come before the field write so a tracker can
                ' record the original value.
                Me.SendPropertyChanging
                Me._OfficeRequestFile = value
                Me.SendPropertyChanged("OfficeRequestFile")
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
                ' Same guard as OfficeRequestFile: once MemberCore1 is loaded or assigned, the key
                ' can only change through that property.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FingerDateAndTime", DbType:="NVarChar(250)")>  _
    Public Property FingerDateAndTime() As String
        Get
            Return Me._FingerDateAndTime
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares exactly, so a
            ' change of case alone counts as a change.
            If (String.Equals(Me._FingerDateAndTime, value) = false) Then
                Me.SendPropertyChanging
                Me._FingerDateAndTime = value
                Me.SendPropertyChanged("FingerDateAndTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TemplateOfficeRequestFileHistory", DbType:="Int")>  _
    Public Property TemplateOfficeRequestFileHistory() As System.Nullable(Of Integer)
        Get
            Return Me._TemplateOfficeRequestFileHistory
        End Get
        Set
            If (Me._TemplateOfficeRequestFileHistory.Equals(value) = false) Then
                ' Once TemplateOfficeRequestFileHistory1 is loaded or assigned, this Integer key
                ' can change only through that property.
                If Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._TemplateOfficeRequestFileHistory = value
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                ' Same guard as above, tied to ProjectNIDCopy1.
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then
                ' Same guard as above, tied to ProjectNID1.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' A plain Int column with no related object, so any new value is accepted.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeRequestFile_OfficeRequestMemberCore", Storage:="_OfficeRequestFile1", ThisKey:="OfficeRequestFile", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OfficeRequestFile1() As OfficeRequestFile
        Get
            Return Me._OfficeRequestFile1.Entity
        End Get
        Set
            Dim previousValue As OfficeRequestFile = Me._OfficeRequestFile1.Entity
            ' The setter runs when the parent object differs, or when the reference was never
            ' loaded or assigned. So assigning Nothing to an untouched reference still runs and
            ' marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OfficeRequestFile1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old parent's collection is changed, so
                    ' during that removal this row no longer points at the old parent.
                    Me._OfficeRequestFile1.Entity = Nothing
                    previousValue.OfficeRequestMemberCores.Remove(Me)
                End If
                Me._OfficeRequestFile1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding this row to the new parent's collection keeps both sides of the
                    ' relation consistent in memory.
                    value.OfficeRequestMemberCores.Add(Me)
                    ' Writes the backing field directly, because the guarded key setter would
                    ' throw now that the reference is assigned. If the parent's ID is 42, the key
                    ' becomes 42. It holds whatever ID the parent has at this moment.
                    Me._OfficeRequestFile = value.ID
                Else
                    ' Assigning Nothing detaches the parent and clears the foreign key to a null
                    ' column value.
                    Me._OfficeRequestFile = CType(Nothing,Nullable(Of Decimal))
                End If
                ' Only the association name is reported. The raw key property changed too, but it
                ' gets no notification of its own.
                Me.SendPropertyChanged("OfficeRequestFile1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateOfficeRequestFileHistory_OfficeRequestMemberCore", Storage:="_TemplateOfficeRequestFileHistory1", ThisKey:="TemplateOfficeRequestFileHistory", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property TemplateOfficeRequestFileHistory1() As TemplateOfficeRequestFileHistory
        Get
            Return Me._TemplateOfficeRequestFileHistory1.Entity
        End Get
        Set
            ' Follows the same detach, attach and key-copy steps as OfficeRequestFile1, for the
            ' Integer template-history key.
            Dim previousValue As TemplateOfficeRequestFileHistory = Me._TemplateOfficeRequestFileHistory1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._TemplateOfficeRequestFileHistory1.Entity = Nothing
                    previousValue.OfficeRequestMemberCores.Remove(Me)
                End If
                Me._TemplateOfficeRequestFileHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OfficeRequestMemberCores.Add(Me)
                    ' The parent's ID is copied into the Integer key field, bypassing the guarded
                    ' TemplateOfficeRequestFileHistory setter.
                    Me._TemplateOfficeRequestFileHistory = value.ID
                Else
                    Me._TemplateOfficeRequestFileHistory = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_OfficeRequestMemberCore", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set
            ' Follows the same detach, attach and key-copy steps as OfficeRequestFile1.
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.OfficeRequestMemberCores.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OfficeRequestMemberCores.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_OfficeRequestMemberCore", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            ' Follows the same detach, attach and key-copy steps as OfficeRequestFile1, for the
            ' ProjectNID key.
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OfficeRequestMemberCores.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OfficeRequestMemberCores.Add(Me)
                    ' Writes the parent's ID straight into the field, because the guarded
                    ' ProjectNID setter would refuse the change now that ProjectNID1 is assigned.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_OfficeRequestMemberCore", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            ' Follows the same detach, attach and key-copy steps as OfficeRequestFile1, for the
            ' MemberCore key.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OfficeRequestMemberCores.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OfficeRequestMemberCores.Add(Me)
                    ' Writes the parent's ID straight into the field, because the guarded
                    ' MemberCore setter would refuse the change now that MemberCore1 is assigned.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before any mapped field changes, always with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after a change, with the name of the property that was set.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
        ' event; when no handler is attached, nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Overridable, so a subclass can intercept every notification. Each call allocates fresh
    ''' arguments carrying the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
