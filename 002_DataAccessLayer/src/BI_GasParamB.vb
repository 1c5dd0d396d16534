' Maps each row of dbo.BI_GasParamB to a LINQ to SQL entity that holds a parameter value for a gas
' course, with an optional range of years. Setters raise PropertyChanging and PropertyChanged only
' when a value really changes. The GasCourse key and the GasCourse1 reference are kept consistent:
' assigning a course sets the key and moves the row between parents' BI_GasParamBs collections.
' Setting the raw key is refused once the reference is loaded or assigned. Unlike BI_GasParamA,
' this entity has no member-degree link.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Data.Linq
<Table(Name:="dbo.BI_GasParamB")> _
Public Class BI_GasParamB
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This one shared empty-name argument serves every PropertyChanging event, so no per-change
    ''' allocation is needed.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _ParamValue As Double
    
    Private _GasCourse As Integer
    
    Private _FromYear As System.Nullable(Of Short)
    
    Private _TillYear As System.Nullable(Of Short)
    
    Private _GasCourse1 As EntityRef(Of GasCourse)
    
    ''' <summary>
    ''' Resetting the structure leaves GasCourse1 with no loaded or assigned value, so the GasCourse
    ''' key can be set freely until the association is used.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._GasCourse1 = CType(Nothing, EntityRef(Of GasCourse))
    End Sub
    
    ''' <summary>
    ''' The value is generated by the identity column and copied back after insert, so it stays 0 on
    ''' new objects unless set.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
    
    <Column(Storage:="_ParamValue", DbType:="Float NOT NULL")>  _
    Public Property ParamValue() As Double
        Get
            Return Me._ParamValue
        End Get
        Set
            If ((Me._ParamValue = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ParamValue = value
                Me.SendPropertyChanged("ParamValue")
            End If
        End Set
    End Property
    
    <Column(Storage:="_GasCourse", DbType:="Int NOT NULL")>  _
    Public Property GasCourse() As Integer
        Get
            Return Me._GasCourse
        End Get
        Set
            If ((Me._GasCourse = value)  _
                        = false) Then
                ' Once GasCourse1 holds a loaded or assigned entity, changing the raw key would
                ' break its agreement with that entity, so the exception is raised before any
                ' notification.
                If Me._GasCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FromYear", DbType:="SmallInt")>  _
    Public Property FromYear() As System.Nullable(Of Short)
        Get
            Return Me._FromYear
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing versus a value as
            ' different. Going from Nothing to 5 raises both events, while Nothing to Nothing
            ' raises none.
            If (Me._FromYear.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromYear = value
                Me.SendPropertyChanged("FromYear")
            End If
        End Set
    End Property
    
    <Column(Storage:="_TillYear", DbType:="SmallInt")>  _
    Public Property TillYear() As System.Nullable(Of Short)
        Get
            Return Me._TillYear
        End Get
        Set
            ' The same Nothing-aware comparison is used as for FromYear; no check ties TillYear to
            ' FromYear.
            If (Me._TillYear.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TillYear = value
                Me.SendPropertyChanged("TillYear")
            End If
        End Set
    End Property
    
    <Association(Name:="GasCourse_BI_GasParamB", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasCourse1() As GasCourse
        Get
            Return Me._GasCourse1.Entity
        End Get
        Set
            Dim previousValue As GasCourse = Me._GasCourse1.Entity
            ' The body runs when the entity differs or when the reference is still unloaded and
            ' unassigned, so the first assignment is never skipped.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clearing the reference before removing the row from the old parent's
                    ' BI_GasParamBs ensures the row is detached on both sides before it joins the
                    ' new parent.
                    Me._GasCourse1.Entity = Nothing
                    previousValue.BI_GasParamBs.Remove(Me)
                End If
                Me._GasCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_GasParamBs.Add(Me)
                    ' The parent's ID is written straight into the field, because the GasCourse
                    ' setter would now throw. A course with ID 12 gives GasCourse = 12.
                    Me._GasCourse = value.ID
                Else
                    ' Assigning Nothing leaves the key at the Integer default of 0.
                    Me._GasCourse = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("GasCourse1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised when no handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A fresh argument object carrying the property name is built on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
