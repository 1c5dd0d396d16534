' Maps one row of dbo.GasMemberCoreStartDay, a day-of-week entry belonging to a GasMemberCoreStart
' row, for LINQ to SQL change tracking. The parent is held two ways, as the GasMemberCoreStart key
' column and as the GasMemberCoreStart1 reference, and the setters keep the two consistent.
' Setting the reference moves this row between parents' GasMemberCoreStartDays collections and
' copies the parent's ID into the key. Setting the key directly is refused once a reference has
' been loaded or assigned.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreStartDay")> _
Partial Public Class GasMemberCoreStartDay
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    Private _GasMemberCoreStart As Decimal

    Private _DayIndexOfWeek As Short

    Private _DayWeekName As String

    ''' <summary>
    ''' Holds the parent entity and counts as loaded or assigned only after LINQ to SQL loads it or
    ''' a value is set through GasMemberCoreStart1.
    ''' </summary>
    Private _GasMemberCoreStart1 As EntityRef(Of GasMemberCoreStart)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
    Public Sub New()
        MyBase.New()
        Me._GasMemberCoreStart1 = New EntityRef(Of GasMemberCoreStart)
    End Sub

    ''' <summary>
    ''' This is a Decimal(18,0) identity that the database fills in on insert and AutoSync copies
    ''' back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreStart", DbType:="Decimal(18,0) NOT NULL")> _
    Public Property GasMemberCoreStart() As Decimal
        Get
            Return Me._GasMemberCoreStart
        End Get
        Set(value As Decimal)
            If ((Me._GasMemberCoreStart = value) = False) Then
                ' Once the reference holds a parent, changing the key alone would let the two
                ' disagree, so the key must then be changed through GasMemberCoreStart1.
                If Me._GasMemberCoreStart1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._GasMemberCoreStart = value
                Me.SendPropertyChanged("GasMemberCoreStart")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DayIndexOfWeek", DbType:="SmallInt NOT NULL")> _
    Public Property DayIndexOfWeek() As Short
        Get
            Return Me._DayIndexOfWeek
        End Get
        Set(value As Short)
            If ((Me._DayIndexOfWeek = value) = False) Then
                Me.SendPropertyChanging()
                Me._DayIndexOfWeek = value
                Me.SendPropertyChanged("DayIndexOfWeek")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DayWeekName", DbType:="NVarChar(250)")> _
    Public Property DayWeekName() As String
        Get
            Return Me._DayWeekName
        End Get
        Set(value As String)
            If (String.Equals(Me._DayWeekName, value) = False) Then
                Me.SendPropertyChanging()
                Me._DayWeekName = value
                Me.SendPropertyChanged("DayWeekName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasMemberCoreStart_GasMemberCoreStartDay", Storage:="_GasMemberCoreStart1", ThisKey:="GasMemberCoreStart", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property GasMemberCoreStart1() As GasMemberCoreStart
        Get
            Return Me._GasMemberCoreStart1.Entity
        End Get
        Set(value As GasMemberCoreStart)
            Dim previousValue As GasMemberCoreStart = Me._GasMemberCoreStart1.Entity
            ' The second test lets the first assignment through even when it equals the current
            ' value, for example Nothing on a fresh object, so the reference becomes marked as
            ' assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._GasMemberCoreStart1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Clearing the reference before removing from the old parent's collection
                    ' means any call back into this setter during Remove finds no change and
                    ' returns.
                    Me._GasMemberCoreStart1.Entity = Nothing
                    previousValue.GasMemberCoreStartDays.Remove(Me)
                End If
                Me._GasMemberCoreStart1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.GasMemberCoreStartDays.Add(Me)
                    ' Keeps the key column equal to the new parent's ID, so a parent with ID 42
                    ' gives GasMemberCoreStart 42.
                    Me._GasMemberCoreStart = value.ID
                Else
                    ' Nothing converts to the Decimal default, so detaching leaves the key at 0
                    ' rather than empty; the column is NOT NULL in any case.
                    Me._GasMemberCoreStart = Nothing
                End If
                Me.SendPropertyChanged("GasMemberCoreStart1")
            End If
        End Set
    End Property


    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
