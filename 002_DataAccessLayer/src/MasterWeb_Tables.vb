' Maps four lookup tables to LINQ to SQL entity classes, each with a SmallInt primary key, an
' optional description of up to 250 characters, and EntitySet collections of the rows that point
' at it. Table, column and association attributes tell the DataContext how to load, save and join
' each row. Property setters raise PropertyChanging before a real change and PropertyChanged after
' it, so change tracking and bound views follow edits. Each constructor builds its EntitySet
' fields with attach and detach callbacks, so adding a child sets the child's back-reference to
' this row and removing it sets that reference to Nothing.
Imports System.Data.Linq

#Region "MW_Gender"

''' <summary>
''' One instance stands for one row of dbo.MW_Gender, and it exposes three child collections that
''' all join on ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Gender")> _
Public Class MW_Gender
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Member"

    ''' <summary>
    ''' One instance is shared by every MW_Gender object, so raising PropertyChanging allocates
    ''' nothing; the empty name means listeners learn that some property is about to change, not
    ''' which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' Created once in the constructor with its callbacks and never replaced afterwards; the
    ''' collection property setter below keeps this same instance.
    ''' </summary>
    Private _OwnerRegisterInfos As EntitySet(Of OwnerRegisterInfo)

    Private _MemberProfiles As EntitySet(Of MemberProfile)

    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)

#End Region

#Region "Property"

    ''' <summary>
    ''' Assigning the value already held raises no events; for example, setting ID to 3 when it is
    ''' already 3 leaves the row looking unchanged to any listener.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", _
            isPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' PropertyChanging must fire before the field moves, so a tracker listening to it can
            ' still read the old value at that moment.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats Nothing on either side without throwing: Nothing
            ' against Nothing counts as equal, but Nothing against an empty string does not, so
            ' that edit still raises both events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The collection holds the OwnerRegisterInfo rows whose MW_Gender member equals this row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Gender_OwnerRegisterInfo", Storage:="_OwnerRegisterInfos", ThisKey:="ID", OtherKey:="MW_Gender")> _
    Public Property OwnerRegisterInfos() As EntitySet(Of OwnerRegisterInfo)
        Get
            Return Me._OwnerRegisterInfos
        End Get
        Set(ByVal value As EntitySet(Of OwnerRegisterInfo))
            ' Assign copies the given items into the existing set instead of swapping the field,
            ' so the attach and detach callbacks wired in the constructor keep running for every
            ' item that enters or leaves.
            Me._OwnerRegisterInfos.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Gender_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MW_Gender")> _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set(ByVal value As EntitySet(Of MemberProfile))
            Me._MemberProfiles.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Gender_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_Gender")> _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreInfo))
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As global.System.ComponentModel.PropertyChangingEventHandler Implements global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As global.System.ComponentModel.PropertyChangedEventHandler Implements global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged


#End Region

    ''' <summary>
    ''' Each collection is given its own pair of callbacks; EntitySet calls the first when an item
    ''' is added and the second when one is removed.
    ''' </summary>
    Sub New()
        MyBase.New()

        Me._OwnerRegisterInfos = New EntitySet(Of OwnerRegisterInfo)(AddressOf attach_OwnerRegisterInfos, AddressOf detach_OwnerRegisterInfos)

        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf attach_MemberProfiles, AddressOf detach_MemberProfiles)

        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf attach_MemberCoreInfos, AddressOf detach_MemberCoreInfos)

    End Sub

    ''' <summary>
    ''' PropertyChangingEvent is the hidden backing field Visual Basic creates for the
    ''' PropertyChanging event, and it is Nothing while no handler is attached. Derived classes may
    ''' override this to add their own behaviour.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call allocates new arguments carrying the property
    ''' name, so listeners can tell which member changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when an OwnerRegisterInfo is added to the collection. Listeners on this row are told
    ''' first, and then the child's back-reference is pointed here so both sides of the link agree.
    ''' </summary>
    Private Sub attach_OwnerRegisterInfos(entity As OwnerRegisterInfo)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Me

    End Sub


    ''' <summary>
    ''' Runs when an OwnerRegisterInfo leaves the collection; clearing the back-reference stops the
    ''' child from still pointing at this gender row.
    ''' </summary>
    Private Sub detach_OwnerRegisterInfos(entity As OwnerRegisterInfo)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Nothing

    End Sub


    ''' <summary>
    ''' Keeps MemberProfile's MW_Gender1 reference in step with membership in MemberProfiles.
    ''' </summary>
    Private Sub attach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Me

    End Sub


    Private Sub detach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Nothing

    End Sub


    ''' <summary>
    ''' Same pairing as above, for the MemberCoreInfos collection.
    ''' </summary>
    Private Sub attach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Me

    End Sub


    ''' <summary>
    ''' Removing a MemberCoreInfo here leaves its MW_Gender1 reference as Nothing.
    ''' </summary>
    Private Sub detach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()

        entity.MW_Gender1 = Nothing

    End Sub

End Class

#End Region

#Region "MW_IsCheckTask"

''' <summary>
''' One instance stands for one row of dbo.MW_IsCheckTask, and it has a single child collection of
''' AgentSetting rows.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_IsCheckTask")> _
Public Class MW_IsCheckTask
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Member"

    ''' <summary>
    ''' This instance is separate from the one in MW_Gender, because shared fields belong to each
    ''' class on its own.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _AgentSettings As EntitySet(Of AgentSetting)

#End Region

#Region "Property"

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", _
            isPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' The Short comparison is exact, so only a different number triggers the
            ' notifications.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' Nothing-safe comparison, as in the other lookup classes; an unchanged description
            ' raises no events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' AgentSetting rows join to this row where their MW_IsCheckTask member equals ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_IsCheckTask_AgentSetting", Storage:="_AgentSettings", ThisKey:="ID", OtherKey:="MW_IsCheckTask")> _
    Public Property AgentSettings() As EntitySet(Of AgentSetting)
        Get
            Return Me._AgentSettings
        End Get
        Set(ByVal value As EntitySet(Of AgentSetting))
            ' Assigning through Assign keeps the same set instance and its callbacks in place.
            Me._AgentSettings.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As global.System.ComponentModel.PropertyChangingEventHandler Implements global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As global.System.ComponentModel.PropertyChangedEventHandler Implements global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region

    Sub New()
        MyBase.New()

        ' Without these callbacks, adding an AgentSetting to the set would leave its
        ' MW_IsCheckTask1 reference untouched.
        Me._AgentSettings = New EntitySet(Of AgentSetting)(AddressOf attach_AgentSettings, AddressOf detach_AgentSettings)

    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Sets the added AgentSetting's MW_IsCheckTask1 to this row after listeners here have been
    ''' told.
    ''' </summary>
    Private Sub attach_AgentSettings(entity As AgentSetting)
        Me.SendPropertyChanging()

        entity.MW_IsCheckTask1 = Me

    End Sub


    ''' <summary>
    ''' Clears MW_IsCheckTask1 on the removed AgentSetting.
    ''' </summary>
    Private Sub detach_AgentSettings(entity As AgentSetting)
        Me.SendPropertyChanging()

        entity.MW_IsCheckTask1 = Nothing

    End Sub


End Class

#End Region

#Region "MW_Marital"

''' <summary>
''' One instance stands for one row of dbo.MW_Marital, with MemberProfile and MemberCoreInfo
''' children that both join on ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Marital")> _
Public Class MW_Marital
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Member"

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' Child rows of this kind point back through their MW_Marital1 reference, kept in step by the
    ''' callbacks below.
    ''' </summary>
    Private _MemberProfiles As EntitySet(Of MemberProfile)

    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)

#End Region

#Region "Property"

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", _
            isPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' The change is skipped entirely when the new ID equals the current one, so no
            ' tracking or binding work happens.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' Nothing-safe comparison: setting a description to the same text, or Nothing to
            ' Nothing, raises no events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Joins MemberProfile rows whose MW_Marital member equals this row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Marital_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MW_Marital")> _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set(ByVal value As EntitySet(Of MemberProfile))
            Me._MemberProfiles.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joins MemberCoreInfo rows whose MW_Marital member equals this row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Marital_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_Marital")> _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreInfo))
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As global.System.ComponentModel.PropertyChangingEventHandler Implements global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As global.System.ComponentModel.PropertyChangedEventHandler Implements global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region

    ''' <summary>
    ''' Both sets are built here with their own callbacks before any caller can touch the collection
    ''' properties.
    ''' </summary>
    Sub New()
        MyBase.New()

        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf attach_MemberProfiles, AddressOf detach_MemberProfiles)

        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf attach_MemberCoreInfos, AddressOf detach_MemberCoreInfos)

    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' A profile added to MemberProfiles gets MW_Marital1 set to this row.
    ''' </summary>
    Private Sub attach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()

        entity.MW_Marital1 = Me

    End Sub


    ''' <summary>
    ''' A profile removed from MemberProfiles gets MW_Marital1 cleared.
    ''' </summary>
    Private Sub detach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()

        entity.MW_Marital1 = Nothing

    End Sub

    ''' <summary>
    ''' A MemberCoreInfo added here gets MW_Marital1 set to this row, after PropertyChanging is
    ''' raised on this row.
    ''' </summary>
    Private Sub attach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()

        entity.MW_Marital1 = Me

    End Sub


    ''' <summary>
    ''' A MemberCoreInfo removed here gets MW_Marital1 cleared.
    ''' </summary>
    Private Sub detach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()

        entity.MW_Marital1 = Nothing

    End Sub


End Class

#End Region

#Region "MW_MaritalType"

''' <summary>
''' One instance stands for one row of dbo.MW_MaritalType, and its single child collection holds
''' PersonelAgent rows.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MaritalType")> _
Public Class MW_MaritalType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Member"

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' Set up once in the constructor; the PersonelAgents property setter replaces only the
    ''' contents, never the field itself.
    ''' </summary>
    Private _PersonelAgents As EntitySet(Of PersonelAgent)

#End Region

#Region "Property"

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", _
            isPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Same guard as the other lookup classes: no events unless the key actually changes.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PersonelAgent rows join here where their MW_MaritalType member equals ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MaritalType_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_MaritalType")> _
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set(ByVal value As EntitySet(Of PersonelAgent))
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As global.System.ComponentModel.PropertyChangingEventHandler Implements global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As global.System.ComponentModel.PropertyChangedEventHandler Implements global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region

    ''' <summary>
    ''' Wires the PersonelAgents callbacks so membership and the child's MW_MaritalType1 reference
    ''' always move together.
    ''' </summary>
    Sub New()
        MyBase.New()

        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf attach_PersonelAgents, AddressOf detach_PersonelAgents)

    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Points the added agent's MW_MaritalType1 at this row once listeners here have been told.
    ''' </summary>
    Private Sub attach_PersonelAgents(entity As PersonelAgent)
        Me.SendPropertyChanging()

        entity.MW_MaritalType1 = Me

    End Sub


    ''' <summary>
    ''' Clears MW_MaritalType1 on an agent taken out of the set.
    ''' </summary>
    Private Sub detach_PersonelAgents(entity As PersonelAgent)
        Me.SendPropertyChanging()

        entity.MW_MaritalType1 = Nothing

    End Sub

End Class
#End Region
