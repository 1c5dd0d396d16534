' Maps two database tables to LINQ to SQL entity classes, with one start row owning many score
' rows, and each score row also pointing to one region row. Every column setter skips unchanged
' values, raises PropertyChanging before writing the field and PropertyChanged after it, so a
' change tracker listening to these events can keep the old values and mark the entity dirty. The
' reference setters on the score class keep three things in step: the loaded related entity, the
' raw foreign-key column, and the parent's child collection. The parent's collection uses attach
' and detach callbacks that route back through the child's reference setter, so linking from
' either side gives the same state. Once a reference is loaded or assigned, its raw key column can
' no longer be changed directly.
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.PlanMemberCoreScoreSanad")> _
Partial Public Class PlanMemberCoreScoreSanad
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' raise, because listeners only need to know that this object is about to change, so nothing
    ''' is allocated per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _UserComment As String

    Private _ScoreSanad As System.Nullable(Of Decimal)

    Private _BI_EsRegion As System.Nullable(Of Integer)

    Private _PlanMemberCoreStart As System.Nullable(Of Decimal)

    Private _MemberCoreWinner As System.Nullable(Of Decimal)

    Private _ScoreWinner As System.Nullable(Of Decimal)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _PlanCourse As System.Nullable(Of Integer)

    ''' <summary>
    ''' Holds the related region entity, while _BI_EsRegion holds only its key; the BI_EsRegion1
    ''' setter writes both so they never disagree.
    ''' </summary>
    Private _BI_EsRegion1 As System.Data.Linq.EntityRef(Of BI_EsRegion)

    Private _PlanMemberCoreStart1 As System.Data.Linq.EntityRef(Of PlanMemberCoreStart)

    Public Sub New()

        MyBase.New()

        ' Both references start empty and unloaded, so HasLoadedOrAssignedValue is False until a
        ' reference is loaded or assigned, which lets the raw key setters work on a fresh object.
        Me._BI_EsRegion1 = New System.Data.Linq.EntityRef(Of BI_EsRegion)

        Me._PlanMemberCoreStart1 = New System.Data.Linq.EntityRef(Of PlanMemberCoreStart)

    End Sub

    ''' <summary>
    ''' The key comes from an IDENTITY column, and AutoSync.OnInsert copies the generated value back
    ''' into _ID after the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal

        Get

            Return Me._ID

        End Get

        Set(ByVal value As Decimal)

            ' Assigning the current value does nothing, so it raises no events and does not mark
            ' the entity as modified.
            If (Me._ID <> value) Then

                ' Changing must fire before the field is written so a listener can still read the
                ' old value; raising it afterwards would lose the original.
                Me.SendPropertyChanging()

                Me._ID = value

                Me.SendPropertyChanged("ID")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(MAX)")> _
    Public Property UserComment() As String

        Get

            Return Me._UserComment

        End Get

        Set(ByVal value As String)

            ' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
            ' count as different, so switching between them raises both events.
            If (String.Equals(Me._UserComment, value) = False) Then

                Me.SendPropertyChanging()

                Me._UserComment = value

                Me.SendPropertyChanged("UserComment")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScoreSanad", DbType:="Decimal(36,0)")> _
    Public Property ScoreSanad() As System.Nullable(Of Decimal)

        Get

            Return Me._ScoreSanad

        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            ' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
            ' so setting 0 on a NULL column does count as a change.
            If (Me._ScoreSanad.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._ScoreSanad = value

                Me.SendPropertyChanged("ScoreSanad")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")> _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)

        Get

            Return Me._BI_EsRegion

        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._BI_EsRegion.Equals(value) = False) Then

                ' The key cannot be changed directly once the region reference is loaded or
                ' assigned, because it would then disagree with that entity. For example, with a
                ' loaded region whose ID is 5, setting 7 here throws, while setting 5 passes the
                ' equality check above and does nothing. Change the link through BI_EsRegion1
                ' instead.
                If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._BI_EsRegion = value

                Me.SendPropertyChanged("BI_EsRegion")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanMemberCoreStart", DbType:="Decimal(36,0)")> _
    Public Property PlanMemberCoreStart() As System.Nullable(Of Decimal)

        Get

            Return Me._PlanMemberCoreStart

        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            If (Me._PlanMemberCoreStart.Equals(value) = False) Then

                ' Same guard as for the region key: with PlanMemberCoreStart1 loaded or assigned,
                ' relink through that property rather than editing this key.
                If Me._PlanMemberCoreStart1.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._PlanMemberCoreStart = value

                Me.SendPropertyChanged("PlanMemberCoreStart")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreWinner", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreWinner() As System.Nullable(Of Decimal)

        Get

            Return Me._MemberCoreWinner

        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            ' This and the next three columns have no association mapping, so they are plain
            ' values with no key guard.
            If (Me._MemberCoreWinner.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._MemberCoreWinner = value

                Me.SendPropertyChanged("MemberCoreWinner")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScoreWinner", DbType:="Decimal(36,0)")> _
    Public Property ScoreWinner() As System.Nullable(Of Decimal)

        Get

            Return Me._ScoreWinner

        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            If (Me._ScoreWinner.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._ScoreWinner = value

                Me.SendPropertyChanged("ScoreWinner")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)

        Get

            Return Me._MemberCore

        End Get

        Set(ByVal value As System.Nullable(Of Decimal))

            If (Me._MemberCore.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._MemberCore = value

                Me.SendPropertyChanged("MemberCore")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanCourse", DbType:="Int")> _
    Public Property PlanCourse() As System.Nullable(Of Integer)

        Get

            Return Me._PlanCourse

        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If (Me._PlanCourse.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._PlanCourse = value

                Me.SendPropertyChanged("PlanCourse")

            End If

        End Set

    End Property

    ''' <summary>
    ''' This side holds the foreign key: its BI_EsRegion column matches ID on the region row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_PlanMemberCoreScoreSanad", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_EsRegion1() As BI_EsRegion

        Get

            Return Me._BI_EsRegion1.Entity

        End Get

        Set(ByVal value As BI_EsRegion)

            Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity

            ' The setter also runs when nothing is loaded yet, even if both values are Nothing, so
            ' an explicit first assignment still marks the reference as assigned and clears the
            ' key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' The reference is cleared before the old parent's collection is told, so any
                    ' call back into this setter during Remove sees no change and returns.
                    Me._BI_EsRegion1.Entity = Nothing

                    previousValue.PlanMemberCoreScoreSanads.Remove(Me)

                End If

                Me._BI_EsRegion1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.PlanMemberCoreScoreSanads.Add(Me)

                    ' The raw key is copied from the new parent so the column saved for this row
                    ' matches the linked entity.
                    Me._BI_EsRegion = value.ID

                Else

                    ' Unlinking also clears the key, so the column becomes NULL rather than
                    ' keeping the old parent's ID.
                    Me._BI_EsRegion = Nothing

                End If

                Me.SendPropertyChanged("BI_EsRegion1")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PlanMemberCoreStart_PlanMemberCoreScoreSanad", Storage:="_PlanMemberCoreStart1", ThisKey:="PlanMemberCoreStart", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property PlanMemberCoreStart1() As PlanMemberCoreStart

        Get

            Return Me._PlanMemberCoreStart1.Entity

        End Get

        Set(ByVal value As PlanMemberCoreStart)

            Dim previousValue As PlanMemberCoreStart = Me._PlanMemberCoreStart1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._PlanMemberCoreStart1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' PlanMemberCoreStart's detach callback assigns Nothing back to this property.
                    ' Because Entity is already Nothing and marked assigned, that nested call
                    ' finds nothing to change, and the two setters do not recurse.
                    Me._PlanMemberCoreStart1.Entity = Nothing

                    previousValue.PlanMemberCoreScoreSanads.Remove(Me)

                End If

                Me._PlanMemberCoreStart1.Entity = value

                If (Not (value) Is Nothing) Then

                    ' Adding fires the parent's attach callback, which assigns this same parent
                    ' again. Entity is already set, so that nested call returns at once.
                    value.PlanMemberCoreScoreSanads.Add(Me)

                    ' If the parent has not been inserted yet, its ID is still 0 at this point.
                    Me._PlanMemberCoreStart = value.ID

                Else

                    Me._PlanMemberCoreStart = Nothing

                End If

                Me.SendPropertyChanged("PlanMemberCoreStart1")

            End If

        End Set

    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field that VB generates behind the event; the check
    ''' avoids raising it when nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()

        If (Not (Me.PropertyChangingEvent) Is Nothing) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing event, a new args object carrying the property name is built on each
    ''' raise.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])

        If (Not (Me.PropertyChangedEvent) Is Nothing) Then

            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))

        End If

    End Sub

End Class

<Table(Name:="dbo.PlanMemberCoreStart")> _
Partial Public Class PlanMemberCoreStart
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared empty-name args, reused for every changing notification exactly as in the score
	''' class.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Decimal

	Private _MemberCore As System.Nullable(Of Decimal)

	''' <summary>
	''' NChar(10) is a fixed-length column, so shorter values come back padded with trailing spaces,
	''' and String.Equals then treats the padded and unpadded forms as different.
	''' </summary>
	Private _StartDate As String

	''' <summary>
	''' Fixed length of 5, with the same padding effect as StartDate.
	''' </summary>
	Private _StartTime As String

	''' <summary>
	''' Maps a NOT NULL bit, so the field is a plain Boolean that defaults to False on a new object.
	''' </summary>
	Private _IsNew As Boolean

	Private _PlanCourse As System.Nullable(Of Integer)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _UnValidComment As String

	Private _PlanMemberCoreScoreSanads As System.Data.Linq.EntitySet(Of PlanMemberCoreScoreSanad)
	
	Public Sub New()
		MyBase.New
		' The callbacks run when a score row is added to or removed from this set, and they point
		' the child's reference at this parent or clear it.
		Me._PlanMemberCoreScoreSanads = New System.Data.Linq.EntitySet(Of PlanMemberCoreScoreSanad)(AddressOf Me.attach_PlanMemberCoreScoreSanads, AddressOf Me.detach_PlanMemberCoreScoreSanads)
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="NChar(10)")>  _
	Public Property StartDate() As String
		Get
			Return Me._StartDate
		End Get
		Set
			If (String.Equals(Me._StartDate, value) = false) Then
				Me.SendPropertyChanging
				Me._StartDate = value
				Me.SendPropertyChanged("StartDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartTime", DbType:="NChar(5)")>  _
	Public Property StartTime() As String
		Get
			Return Me._StartTime
		End Get
		Set
			If (String.Equals(Me._StartTime, value) = false) Then
				Me.SendPropertyChanging
				Me._StartTime = value
				Me.SendPropertyChanged("StartTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNew", DbType:="Bit NOT NULL")>  _
	Public Property IsNew() As Boolean
		Get
			Return Me._IsNew
		End Get
		Set
			' Boolean comparison, so assigning the current value raises nothing.
			If ((Me._IsNew = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._IsNew = value
				Me.SendPropertyChanged("IsNew")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanCourse", DbType:="Int")>  _
	Public Property PlanCourse() As System.Nullable(Of Integer)
		Get
			Return Me._PlanCourse
		End Get
		Set
			If (Me._PlanCourse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PlanCourse = value
				Me.SendPropertyChanged("PlanCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			' Nullable Short for a nullable SmallInt column, where Nothing stands for NULL.
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnValidComment", DbType:="NVarChar(2500)")>  _
	Public Property UnValidComment() As String
		Get
			Return Me._UnValidComment
		End Get
		Set
			' The setter does no length check; the 2500-character limit exists only in the column
			' type.
			If (String.Equals(Me._UnValidComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UnValidComment = value
				Me.SendPropertyChanged("UnValidComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the parent side of the link declared on PlanMemberCoreScoreSanad: its ID is matched
	''' against each child's PlanMemberCoreStart column, and there is no IsForeignKey here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PlanMemberCoreStart_PlanMemberCoreScoreSanad", Storage:="_PlanMemberCoreScoreSanads", ThisKey:="ID", OtherKey:="PlanMemberCoreStart")>  _
	Public Property PlanMemberCoreScoreSanads() As System.Data.Linq.EntitySet(Of PlanMemberCoreScoreSanad)
		Get
			Return Me._PlanMemberCoreScoreSanads
		End Get
		Set
			' Assign replaces the set's contents rather than the EntitySet object, so the
			' callbacks wired in the constructor stay in place.
			Me._PlanMemberCoreScoreSanads.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()

        If (Not (Me.PropertyChangingEvent) Is Nothing) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End If

    End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Setting the reference from the child side first stores Entity and then calls Add here, so
	''' this reassignment of the same parent is a no-op. Adding directly to the collection instead
	''' relinks the child and sets its key through the child's setter.
	''' </summary>
	Private Sub attach_PlanMemberCoreScoreSanads(ByVal entity As PlanMemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.PlanMemberCoreStart1 = Me
	End Sub
	
	Private Sub detach_PlanMemberCoreScoreSanads(ByVal entity As PlanMemberCoreScoreSanad)
		' Mirror of attach: the child setter clears its Entity before calling Remove, so assigning
		' Nothing here only does work when the removal started on the collection.
		Me.SendPropertyChanging
		entity.PlanMemberCoreStart1 = Nothing
	End Sub
End Class
