' Maps each row of dbo.BaseFormHTML to an object holding two unbounded text columns and an
' optional link to a BaseFormTemplate. The link is kept in two forms: the raw nullable Decimal key
' BaseFormTemplate and the BaseFormTemplate1 object reference. Assigning the reference updates the
' key and moves this row between the templates' BaseFormHTMLs collections. Once that reference has
' been loaded or assigned, writing the key directly throws. Property setters raise
' PropertyChanging and PropertyChanged only when a value actually differs, which gives LINQ to
' SQL's change tracking its signal.
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BaseFormHTML")>  _
Public Class BaseFormHTML
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging event, so handlers cannot tell which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _BaseFormTemplate As System.Nullable(Of Decimal)
    
    Private _HTMLCode As String
    
    Private _HTMLText As String
    
    ''' <summary>
    ''' Holds the template object. It counts as loaded once it has been fetched or assigned.
    ''' </summary>
    Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
    
    Public Sub New()
        MyBase.New
        Me._BaseFormTemplate1 = New EntityRef(Of BaseFormTemplate)
    End Sub
    
    ''' <summary>
    ''' The identity column is a whole-number Decimal with scale 0 that the database fills in. After
    ''' an insert, AutoSync copies the value back into this field.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Column(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set
            ' Nullable Equals counts Nothing against Nothing as equal, so no events fire and no
            ' check is made.
            If (Me._BaseFormTemplate.Equals(value) = false) Then
                ' Once the template object has been loaded or assigned, the key can change only by
                ' setting BaseFormTemplate1.
                If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) sets no length limit on either HTML column, and the setter checks none.
    ''' </summary>
    <Column(Storage:="_HTMLCode", DbType:="NVarChar(MAX)")>  _
    Public Property HTMLCode() As String
        Get
            Return Me._HTMLCode
        End Get
        Set
            ' String.Equals is safe with Nothing on either side; Nothing and an empty string count
            ' as different.
            If (String.Equals(Me._HTMLCode, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLCode = value
                Me.SendPropertyChanged("HTMLCode")
            End If
        End Set
    End Property
    
    <Column(Storage:="_HTMLText", DbType:="NVarChar(MAX)")>  _
    Public Property HTMLText() As String
        Get
            Return Me._HTMLText
        End Get
        Set
            If (String.Equals(Me._HTMLText, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLText = value
                Me.SendPropertyChanged("HTMLText")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links this row's BaseFormTemplate column to the template's ID; IsForeignKey marks this side
    ''' as the key holder.
    ''' </summary>
    <Association(Name:="BaseFormTemplate_BaseFormHTML", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            ' The setter also runs on a never-loaded reference, so assigning Nothing still marks
            ' it as assigned and clears the key.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the row is removed from the old template's
                    ' BaseFormHTMLs. Any assignment triggered by that removal then finds the
                    ' reference already empty.
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.BaseFormHTMLs.Remove(Me)
                End If
                ' The reference is set before the row is added to the new template's collection,
                ' so a re-assignment of the same template during Add sees no change.
                Me._BaseFormTemplate1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BaseFormHTMLs.Add(Me)
                    ' The key takes the template's current ID. For example, ID 12 gives 12, and a
                    ' template not yet saved gives 0.
                    Me._BaseFormTemplate = value.ID
                Else
                    ' Without a template, the foreign key column is stored as NULL.
                    Me._BaseFormTemplate = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
