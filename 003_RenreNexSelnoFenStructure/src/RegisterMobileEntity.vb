''' <summary>
''' Holds one registration row as plain values under the same names as RegisterMobile, with a
''' writable TbName that defaults to "dbo.RegisterMobile".
''' </summary>
Public Class RegisterMobileEntity
    Private M_TbName As String = "dbo.RegisterMobile"
    Private M_ID As Decimal
    ''' <summary>
    ''' All three text fields start as Nothing, so readers must handle an unset mobile, time or
    ''' code. Only ID has a non-null default, which is 0.
    ''' </summary>
    Private M_Mobile As String
    Private M_RegisterDateTime As String
    Private M_ActiveCode As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal Value As String)
            M_Mobile = Value
        End Set
    End Property
    Public Property RegisterDateTime() As String
        Get
            Return M_RegisterDateTime
        End Get
        Set(ByVal Value As String)
            M_RegisterDateTime = Value
        End Set
    End Property
    Public Property ActiveCode() As String
        Get
            Return M_ActiveCode
        End Get
        Set(ByVal Value As String)
            M_ActiveCode = Value
        End Set
    End Property
End Class
