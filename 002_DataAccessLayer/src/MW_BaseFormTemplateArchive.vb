' Maps dbo.MW_BaseFormTemplateArchive rows for LINQ to SQL. Each row has a SmallInt key, a
' description, and the one-to-many set of BaseFormTemplate rows whose MW_BaseFormTemplateArchive
' column equals this ID. The set is created with attach and detach callbacks. Adding a template to
' the set, or removing one, therefore also sets or clears that template's
' MW_BaseFormTemplateArchive1 back-reference, after raising PropertyChanging on this object.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Table(Name:="dbo.MW_BaseFormTemplateArchive")> _
Public Class MW_BaseFormTemplateArchive
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)

    Public Sub New()
        MyBase.New()
        ' The set is built once with both callbacks, so every later add or remove keeps each
        ' template's back-reference in step.
        Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
    End Sub

    ''' <summary>
    ''' Not generated by the database, so the caller must set a unique ID before inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(Value As Short)
            If ((Me._ID = Value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = Value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(Value As String)
            If ((String.Equals(Me._Description, Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._Description = Value
                Me.SendPropertyChanged("Description")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseFormTemplateArchive_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_BaseFormTemplateArchive")> _
    Public Property BaseFormTemplates() As EntitySet(Of BaseFormTemplate)
        Get
            Return Me._BaseFormTemplates
        End Get
        Set(Value As EntitySet(Of BaseFormTemplate))
            ' Assign refills the existing set rather than replacing the field, so the callbacks
            ' wired in the constructor stay in effect.
            Me._BaseFormTemplates.Assign(Value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    Private Sub attach_BaseFormTemplates(entity As BaseFormTemplate)
        Me.SendPropertyChanging
        ' Pointing the template back at this archive keeps both sides of the link consistent.
        entity.MW_BaseFormTemplateArchive1 = Me
    End Sub

    Private Sub detach_BaseFormTemplates(entity As BaseFormTemplate)
        Me.SendPropertyChanging
        ' Clearing the back-reference goes through the template's setter, which also resets its
        ' key column.
        entity.MW_BaseFormTemplateArchive1 = Nothing
    End Sub

End Class
