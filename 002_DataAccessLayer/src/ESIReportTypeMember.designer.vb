Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ESIReportTypeMember")> _
Partial Public Class ESIReportTypeMember
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _Exp As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_ID", DbType:="Int NOT NULL")> _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me._Description = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_Exp", DbType:="NVarChar(250)")> _
	Public Property Exp() As String
		Get
			Return Me._Exp
		End Get
		Set
			If (String.Equals(Me._Exp, value) = false) Then
				Me._Exp = value
			End If
		End Set
	End Property
End Class
