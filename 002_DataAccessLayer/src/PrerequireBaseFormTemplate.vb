' Maps rows of dbo.PrerequireBaseFormTemplate for LINQ to SQL, each with a database-generated
' decimal key and two nullable decimal columns. BaseFormTemplate is a foreign key to a
' BaseFormTemplate row, and the BaseFormTemplate1 reference describes the same link. The reference
' setter copies the parent's ID into the key field and moves this object between parents'
' PrerequireBaseFormTemplates collections. The key setter refuses to change once a parent object
' is present. PreBaseFormTemplate is a plain column, with no reference kept for it here.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.PrerequireBaseFormTemplate")>  _
Public Class PrerequireBaseFormTemplate
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _BaseFormTemplate As System.Nullable(Of Decimal)
    
    Private _PreBaseFormTemplate As System.Nullable(Of Decimal)
    
    Private _BaseFormTemplate1 As System.Data.Linq.EntityRef(Of BaseFormTemplate)
    
    Public Sub New()
        MyBase.New
        Me._BaseFormTemplate1 = New System.Data.Linq.EntityRef(Of BaseFormTemplate)()
    End Sub
    
    ''' <summary>
    ''' The database fills this identity column on insert, and AutoSync.OnInsert reads the value
    ''' back, so a new object holds 0 until its row is inserted.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set
            If (Me._BaseFormTemplate.Equals(value) = false) Then
                ' Once a parent object has been loaded or assigned, changing the key alone would
                ' let the two disagree, so the setter throws; the link must then be changed
                ' through BaseFormTemplate1.
                If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreBaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property PreBaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._PreBaseFormTemplate
        End Get
        Set
            If (Me._PreBaseFormTemplate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PreBaseFormTemplate = value
                Me.SendPropertyChanged("PreBaseFormTemplate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_PrerequireBaseFormTemplate", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            ' The block runs when the parent changes, or when the same value is set on a reference
            ' not yet loaded or assigned, which then marks it as assigned.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The old parent is cleared from the reference before it is asked to drop this
                    ' object from its collection; then the new parent is stored and asked to add
                    ' it.
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.PrerequireBaseFormTemplates.Remove(Me)
                End If
                Me._BaseFormTemplate1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PrerequireBaseFormTemplates.Add(Me)
                    ' Writing the field directly skips the BaseFormTemplate setter, which would
                    ' throw now that the reference holds a value; a parent with ID 42 sets the key
                    ' to 42.
                    Me._BaseFormTemplate = value.ID
                Else
                    Me._BaseFormTemplate = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
