' Adds Extra_Module, a public field with no column mapping, so it is not stored with the row.
Partial Class GasModuleTariffTypeHistory
    Public Extra_Module As String

End Class
