' Maps one row of dbo.TemplateRuleForcedCity for LINQ to SQL: a base score tied to one BI_City row
' and one TemplateRuleForced row. Each parent is held both as a raw key and as an entity
' reference. The entity setters keep the key, the reference and that parent's
' TemplateRuleForcedCities set in step. Once a reference is loaded or assigned, its raw key setter
' throws, so a parent already in memory can only be swapped through BI_City1 or
' TemplateRuleForced1. Every setter raises change events only when the value actually differs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.TemplateRuleForcedCity")>
Public Class TemplateRuleForcedCity
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, unnamed argument for every PropertyChanging event, since the change tracker only
    ''' needs to know the row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key. It is read back from the database on insert and is 0 on a new row
    ''' before SubmitChanges.
    ''' </summary>
    Private _ID As Decimal

    Private _TemplateRuleForced As Nullable(Of Decimal)

    ''' <summary>
    ''' Raw key matching BI_City.ID. It is Integer, while TemplateRuleForced is Decimal, mirroring
    ''' each parent's ID type.
    ''' </summary>
    Private _BI_City As Nullable(Of Integer)

    Private _BaseScore As Nullable(Of Integer)

    Private _BI_City1 As EntityRef(Of BI_City)

    Private _TemplateRuleForced1 As EntityRef(Of TemplateRuleForced)

    Public Sub New()
        MyBase.New()
        ' Both references start empty, so either raw key may be set directly on a new row until
        ' its parent entity is loaded or assigned.
        Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
        Me._TemplateRuleForced1 = CType(Nothing, EntityRef(Of TemplateRuleForced))
    End Sub

    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_TemplateRuleForced", DbType:="Decimal(36,0)")>
    Public Property TemplateRuleForced() As Nullable(Of Decimal)
        Get
            Return Me._TemplateRuleForced
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._TemplateRuleForced.Equals(value) = False) Then
                ' Blocks a key change that would leave the loaded TemplateRuleForced1 pointing at
                ' a different row than the key.
                If Me._TemplateRuleForced1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._TemplateRuleForced = value
                Me.SendPropertyChanged("TemplateRuleForced")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_City", DbType:="Int")>
    Public Property BI_City() As Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._BI_City.Equals(value) = False) Then
                ' Same guard for the city link: after BI_City1 is loaded or assigned, change the
                ' city only through BI_City1.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    <Column(Storage:="_BaseScore", DbType:="Int")>
    Public Property BaseScore() As Nullable(Of Integer)
        Get
            Return Me._BaseScore
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._BaseScore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BaseScore = value
                Me.SendPropertyChanged("BaseScore")
            End If
        End Set
    End Property

    <Association(Name:="BI_City_TemplateRuleForcedCity", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(ByVal value As BI_City)
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' Also proceeds when the entity is unchanged but was never loaded, so assigning
            ' Nothing first marks the reference assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before Remove, so any callback from the old city's
                    ' set finds this row already unlinked.
                    Me._BI_City1.Entity = Nothing
                    previousValue.TemplateRuleForcedCities.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.TemplateRuleForcedCities.Add(Me)
                    ' Writes the field rather than the property, which would throw now. Assigning
                    ' a city with ID 5 leaves BI_City = 5.
                    Me._BI_City = New Nullable(Of Integer)(value.ID)
                Else
                    ' Removing the city leaves the key empty, which saves as NULL.
                    Me._BI_City = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    <Association(Name:="TemplateRuleForced_TemplateRuleForcedCity", Storage:="_TemplateRuleForced1", ThisKey:="TemplateRuleForced", OtherKey:="ID", IsForeignKey:=True)>
    Public Property TemplateRuleForced1() As TemplateRuleForced
        Get
            Return Me._TemplateRuleForced1.Entity
        End Get
        Set(ByVal value As TemplateRuleForced)
            Dim previousValue As TemplateRuleForced = Me._TemplateRuleForced1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._TemplateRuleForced1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Same detach-first order as the city link, for the old rule.
                    Me._TemplateRuleForced1.Entity = Nothing
                    previousValue.TemplateRuleForcedCities.Remove(Me)
                End If
                Me._TemplateRuleForced1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.TemplateRuleForcedCities.Add(Me)
                    ' Copies the new rule's ID into the raw key through the field, keeping key and
                    ' reference in step.
                    Me._TemplateRuleForced = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._TemplateRuleForced = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("TemplateRuleForced1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before every field write in this class. Overridable so a subclass can add its own
    ''' change tracking.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
