' Maps rows of the dbo.MW_BookTechHasScore table to objects for LINQ to SQL, with a SmallInt
' primary key and an optional description of up to 250 characters. Each setter compares the new
' value with the stored one and, only when they differ, raises PropertyChanging before the write
' and PropertyChanged after it, so a change tracker sees every real edit. Two child collections
' are held in EntitySets whose attach and detach callbacks set or clear the child's
' MW_BookTechHasScore1 reference. Adding or removing a child through either collection therefore
' updates the child too.
Imports System.Linq.Expressions
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MW_BookTechHasScore")>
Public Class MW_BookTechHasScore
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so
    ''' nothing is allocated per change, and listeners cannot tell which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)

    Private _BookTechForms As EntitySet(Of BookTechForm)

    Public Sub New()
        MyBase.New()
        ' The collections are built here with callbacks bound to this instance, so every Add or
        ' Remove on them runs the attach or detach methods below.
        Me._BaseBookTechTemplateGroups = New EntitySet(Of BaseBookTechTemplateGroup)(AddressOf Me.attach_BaseBookTechTemplateGroups, AddressOf Me.detach_BaseBookTechTemplateGroups)
        Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            If (Me._ID = value) = False Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' String.Equals compares ordinally and treats two Nothing values as equal, so setting
            ' Nothing over Nothing raises nothing, while Nothing to an empty string counts as a
            ' change.
            If String.Equals(Me._Description, value) = False Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_BookTechHasScore_BaseBookTechTemplateGroup", Storage:="_BaseBookTechTemplateGroups", ThisKey:="ID", OtherKey:="MW_BookTechHasScore")>
    Public Property BaseBookTechTemplateGroups() As EntitySet(Of BaseBookTechTemplateGroup)
        Get
            Return Me._BaseBookTechTemplateGroups
        End Get
        Set(value As EntitySet(Of BaseBookTechTemplateGroup))
            ' Assign refills the existing EntitySet instead of replacing the object, so the
            ' callbacks still run for items that join or leave.
            Me._BaseBookTechTemplateGroups.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_BookTechHasScore_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="MW_BookTechHasScore")>
    Public Property BookTechForms() As EntitySet(Of BookTechForm)
        Get
            Return Me._BookTechForms
        End Get
        Set(value As EntitySet(Of BookTechForm))
            Me._BookTechForms.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        ' Raising PropertyChanging first marks this parent as modified before the child is pointed
        ' at it.
        Me.SendPropertyChanging()
        entity.MW_BookTechHasScore1 = Me
    End Sub

    Private Sub detach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging()
        ' Detaching only clears the child's reference to Nothing.
        entity.MW_BookTechHasScore1 = Nothing
    End Sub

    Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
        Me.SendPropertyChanging()
        entity.MW_BookTechHasScore1 = Me
    End Sub

    Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
        Me.SendPropertyChanging()
        entity.MW_BookTechHasScore1 = Nothing
    End Sub
End Class
