Option Strict Off
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreCandidateInfo")>  _
Public Class MemberCoreCandidateInfo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _ID As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _MainCapacityCandidate As System.Nullable(Of Integer)
	
	Private _MainCapacityCandidateD As System.Nullable(Of Integer)
	
	Private _Score As System.Nullable(Of Double)
	
	Private _Comment As String
	
	Private _ProjectCapacityCandidate As System.Nullable(Of Integer)
	
	Private _ProjectCapacityCandidateD As System.Nullable(Of Integer)
	
	Private _DecreaseCapcity As System.Nullable(Of Integer)
	
	Private _ProjectCapacityCandidateOther As System.Nullable(Of Integer)
	
	Private _ProjectCapacityCandidateOtherD As System.Nullable(Of Integer)
	
	Private _ParamN As System.Nullable(Of Double)
	
	Private _ParamM As System.Nullable(Of Double)
	
	Private _ParamQ As System.Nullable(Of Double)
	
	Private _ParamP As System.Nullable(Of Double)
	
	Private _ParamE As System.Nullable(Of Double)
	
	Private _tmpScore As System.Nullable(Of Double)
	
	Private _MN As System.Nullable(Of Double)
	
	Private _ParamNCo As System.Nullable(Of Double)
	
	Private _PlusScore As System.Nullable(Of Double)
	
	Private _TandisScore As System.Nullable(Of Double)
	
	Private _ExtraMainCapacityCandidate As System.Nullable(Of Integer)
	
	Private _MemberCoreSpecialization1 As System.Data.Linq.EntityRef(Of MemberCoreSpecialization)
	
	Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    Public Sub New()
        MyBase.New()
        Me._MemberCoreSpecialization1 = CType(Nothing, System.Data.Linq.EntityRef(Of MemberCoreSpecialization))
        Me._MemberCore1 = CType(Nothing, System.Data.Linq.EntityRef(Of MemberCore))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set
            If (Me._MemberCoreSpecialization.Equals(value) = false) Then
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacityCandidate", DbType:="Int")>  _
    Public Property MainCapacityCandidate() As System.Nullable(Of Integer)
        Get
            Return Me._MainCapacityCandidate
        End Get
        Set
            If (Me._MainCapacityCandidate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainCapacityCandidate = value
                Me.SendPropertyChanged("MainCapacityCandidate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacityCandidateD", DbType:="Int")>  _
    Public Property MainCapacityCandidateD() As System.Nullable(Of Integer)
        Get
            Return Me._MainCapacityCandidateD
        End Get
        Set
            If (Me._MainCapacityCandidateD.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainCapacityCandidateD = value
                Me.SendPropertyChanged("MainCapacityCandidateD")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")>  _
    Public Property Score() As System.Nullable(Of Double)
        Get
            Return Me._Score
        End Get
        Set
            If (Me._Score.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(MAX)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidate", DbType:="Int")>  _
    Public Property ProjectCapacityCandidate() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidate
        End Get
        Set
            If (Me._ProjectCapacityCandidate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectCapacityCandidate = value
                Me.SendPropertyChanged("ProjectCapacityCandidate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidateD", DbType:="Int")>  _
    Public Property ProjectCapacityCandidateD() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidateD
        End Get
        Set
            If (Me._ProjectCapacityCandidateD.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectCapacityCandidateD = value
                Me.SendPropertyChanged("ProjectCapacityCandidateD")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DecreaseCapcity", DbType:="Int")>  _
    Public Property DecreaseCapcity() As System.Nullable(Of Integer)
        Get
            Return Me._DecreaseCapcity
        End Get
        Set
            If (Me._DecreaseCapcity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DecreaseCapcity = value
                Me.SendPropertyChanged("DecreaseCapcity")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidateOther", DbType:="Int")>  _
    Public Property ProjectCapacityCandidateOther() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidateOther
        End Get
        Set
            If (Me._ProjectCapacityCandidateOther.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectCapacityCandidateOther = value
                Me.SendPropertyChanged("ProjectCapacityCandidateOther")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidateOtherD", DbType:="Int")>  _
    Public Property ProjectCapacityCandidateOtherD() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidateOtherD
        End Get
        Set
            If (Me._ProjectCapacityCandidateOtherD.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectCapacityCandidateOtherD = value
                Me.SendPropertyChanged("ProjectCapacityCandidateOtherD")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamN", DbType:="Float")>  _
    Public Property ParamN() As System.Nullable(Of Double)
        Get
            Return Me._ParamN
        End Get
        Set
            If (Me._ParamN.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamN = value
                Me.SendPropertyChanged("ParamN")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamM", DbType:="Float")>  _
    Public Property ParamM() As System.Nullable(Of Double)
        Get
            Return Me._ParamM
        End Get
        Set
            If (Me._ParamM.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamM = value
                Me.SendPropertyChanged("ParamM")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamQ", DbType:="Float")>  _
    Public Property ParamQ() As System.Nullable(Of Double)
        Get
            Return Me._ParamQ
        End Get
        Set
            If (Me._ParamQ.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamQ = value
                Me.SendPropertyChanged("ParamQ")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamP", DbType:="Float")>  _
    Public Property ParamP() As System.Nullable(Of Double)
        Get
            Return Me._ParamP
        End Get
        Set
            If (Me._ParamP.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamP = value
                Me.SendPropertyChanged("ParamP")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamE", DbType:="Float")>  _
    Public Property ParamE() As System.Nullable(Of Double)
        Get
            Return Me._ParamE
        End Get
        Set
            If (Me._ParamE.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamE = value
                Me.SendPropertyChanged("ParamE")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tmpScore", DbType:="Float")>  _
    Public Property tmpScore() As System.Nullable(Of Double)
        Get
            Return Me._tmpScore
        End Get
        Set
            If (Me._tmpScore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._tmpScore = value
                Me.SendPropertyChanged("tmpScore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MN", DbType:="Float")>  _
    Public Property MN() As System.Nullable(Of Double)
        Get
            Return Me._MN
        End Get
        Set
            If (Me._MN.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MN = value
                Me.SendPropertyChanged("MN")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamNCo", DbType:="Float")>  _
    Public Property ParamNCo() As System.Nullable(Of Double)
        Get
            Return Me._ParamNCo
        End Get
        Set
            If (Me._ParamNCo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParamNCo = value
                Me.SendPropertyChanged("ParamNCo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlusScore", DbType:="Float")>  _
    Public Property PlusScore() As System.Nullable(Of Double)
        Get
            Return Me._PlusScore
        End Get
        Set
            If (Me._PlusScore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PlusScore = value
                Me.SendPropertyChanged("PlusScore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TandisScore", DbType:="Float")>  _
    Public Property TandisScore() As System.Nullable(Of Double)
        Get
            Return Me._TandisScore
        End Get
        Set
            If (Me._TandisScore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TandisScore = value
                Me.SendPropertyChanged("TandisScore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraMainCapacityCandidate", DbType:="Int")>  _
    Public Property ExtraMainCapacityCandidate() As System.Nullable(Of Integer)
        Get
            Return Me._ExtraMainCapacityCandidate
        End Get
        Set
            If (Me._ExtraMainCapacityCandidate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ExtraMainCapacityCandidate = value
                Me.SendPropertyChanged("ExtraMainCapacityCandidate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreCandidateInfo", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.MemberCoreCandidateInfos.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreCandidateInfos.Add(Me)
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreCandidateInfo", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreCandidateInfos.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreCandidateInfos.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
