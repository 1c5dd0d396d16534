''' <summary>
''' Nests the CustomerLimitation enumeration, whose one member has the value 8000000.
''' </summary>
Public Class EnumSetting
    Enum CustomerLimitation
        RalriRen = 8000000
    End Enum

End Class
