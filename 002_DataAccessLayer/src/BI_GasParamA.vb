' Maps each row of the dbo.BI_GasParamA table to a LINQ to SQL entity that holds a floating-point
' parameter value keyed by a gas course and a member degree. Each setter raises PropertyChanging
' before a real change and PropertyChanged after it, which lets a change tracker record the entity
' before it is modified. Each of the two foreign keys is kept in step with its EntityRef
' association. Assigning a related object copies its ID into the key field and moves this row from
' the old parent's BI_GasParamAs collection to the new one. Changing a key directly is refused
' once its association has been loaded or assigned.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Data.Linq
<Table(Name:="dbo.BI_GasParamA")> _
Public Class BI_GasParamA
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' event, so no argument object is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _MW_MemberDegree As Short
    
    Private _ParamValue As Double
    
    Private _GasCourse As Integer
    
    Private _GasCourse1 As EntityRef(Of GasCourse)
    
    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
    
    ''' <summary>
    ''' EntityRef is a structure, so setting it to Nothing resets it to its empty default with no
    ''' loaded or assigned value.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._GasCourse1 = CType(Nothing, EntityRef(Of GasCourse))
        Me._MW_MemberDegree1 = CType(Nothing, EntityRef(Of MW_MemberDegree))
    End Sub
    
    ''' <summary>
    ''' The database identity column generates the value, and AutoSync.OnInsert reads it back into
    ''' _ID after insert, so a new object keeps its Integer default of 0 unless it is set.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Only a differing value raises the events, so assigning the same value leaves change
            ' tracking untouched.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt NOT NULL")>  _
    Public Property MW_MemberDegree() As Short
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If ((Me._MW_MemberDegree = value)  _
                        = false) Then
                ' Once MW_MemberDegree1 is loaded or assigned, the key must be changed through
                ' that association. The exception is thrown before any event fires, so nothing is
                ' marked as changed.
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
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
                If Me._GasCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey GasCourse matched to the parent's ID makes this row the foreign-key side of the
    ''' association.
    ''' </summary>
    <Association(Name:="GasCourse_BI_GasParamA", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasCourse1() As GasCourse
        Get
            Return Me._GasCourse1.Entity
        End Get
        Set
            Dim previousValue As GasCourse = Me._GasCourse1.Entity
            ' The body also runs when the reference has never been loaded or assigned, even if
            ' both values are Nothing, so the first assignment is always processed.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The old link is removed on both sides before the new one is set, so this row
                    ' never stays in the previous parent's BI_GasParamAs while pointing at the new
                    ' parent.
                    Me._GasCourse1.Entity = Nothing
                    previousValue.BI_GasParamAs.Remove(Me)
                End If
                Me._GasCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_GasParamAs.Add(Me)
                    ' The key is written to the field directly rather than through the GasCourse
                    ' setter, which would throw because the reference now has an assigned value.
                    ' For example, assigning a GasCourse whose ID is 7 leaves GasCourse equal to
                    ' 7.
                    Me._GasCourse = value.ID
                Else
                    ' Assigning Nothing resets the key to 0, the Integer default.
                    Me._GasCourse = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("GasCourse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the same steps as GasCourse1, but the key field it fills is a Short.
    ''' </summary>
    <Association(Name:="MW_MemberDegree_BI_GasParamA", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.BI_GasParamAs.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_GasParamAs.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The method is Overridable, so a subclass can replace how pending changes are reported.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The event's backing delegate is checked first, so nothing is raised when no handler is
        ' attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, each call creates new arguments that carry the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
