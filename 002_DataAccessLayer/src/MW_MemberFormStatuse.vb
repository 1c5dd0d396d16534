''' <summary>
''' Maps each row of dbo.MW_MemberFormStatuse to an object holding a SmallInt primary key, a
''' description of up to 250 characters, and the MemberCoreForm rows that point at it through their
''' MW_MemberFormStatuse column. Setters compare old and new values and only then raise changing,
''' store, and raise changed, in that order. Adding or removing a form in the child set runs the
''' attach or detach callback, which raises this row's changing event and then sets or clears the
''' form's back-reference.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberFormStatuse")>  _
Public Class MW_MemberFormStatuse
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreForms As System.Data.Linq.EntitySet(Of MemberCoreForm)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreForms = New System.Data.Linq.EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberFormStatuse_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="MW_MemberFormStatuse")>  _
    Public Property MemberCoreForms() As System.Data.Linq.EntitySet(Of MemberCoreForm)
        Get
            Return Me._MemberCoreForms
        End Get
        Set
            ' Assign keeps the same set instance and replaces its contents, so the attach and
            ' detach callbacks stay wired and run for each form added or removed.
            Me._MemberCoreForms.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Checking for listeners first skips raising when no handler is attached; the changing
        ' call passes the shared unnamed arguments rather than a property name.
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
        ' The parent's changing event fires before the form is pointed at this row, so a tracker
        ' sees the parent as about to change.
        Me.SendPropertyChanging
        entity.MW_MemberFormStatuse1 = Me
    End Sub
    
    Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
        Me.SendPropertyChanging
        entity.MW_MemberFormStatuse1 = Nothing
    End Sub
    
End Class
