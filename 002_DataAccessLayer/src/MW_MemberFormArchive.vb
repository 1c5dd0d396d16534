''' <summary>
''' Maps each row of dbo.MW_MemberFormArchive to an object with a SmallInt primary key, an optional
''' description of up to 250 characters, and the MemberCoreForm rows whose MW_MemberFormArchive
''' column holds this ID. Each setter raises PropertyChanging before it stores a value and
''' PropertyChanged after, so a LINQ to SQL change tracker can record the old value first. The child
''' set calls back into this class whenever a form is added or removed, which keeps each form's
''' back-reference in step with the set.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberFormArchive")>  _
Public Class MW_MemberFormArchive
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every changing notification, because it carries no property name
    ''' and never needs to differ between calls.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreForms As System.Data.Linq.EntitySet(Of MemberCoreForm)
    
    Public Sub New()
        MyBase.New
        ' The attach and detach callbacks are wired here, before any form can be added, so every
        ' form put into the set gets its back-reference set.
        Me._MemberCoreForms = New System.Data.Linq.EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Events fire only on a real change: setting 5 over 5 does nothing, while changing 3
            ' to 5 raises changing, stores 5, then raises changed for ID.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals treats two Nothing values as equal but Nothing and an empty string as
            ' different, so swapping one for the other still raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberFormArchive_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="MW_MemberFormArchive")>  _
    Public Property MemberCoreForms() As System.Data.Linq.EntitySet(Of MemberCoreForm)
        Get
            Return Me._MemberCoreForms
        End Get
        Set
            Me._MemberCoreForms.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)
        Me.SendPropertyChanging
        entity.MW_MemberFormArchive1 = Me
    End Sub
    
    Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
        Me.SendPropertyChanging
        entity.MW_MemberFormArchive1 = Nothing
    End Sub
    
End Class
