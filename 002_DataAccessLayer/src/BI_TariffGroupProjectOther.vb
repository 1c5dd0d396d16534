' Adds a readable and writable integer property, Extra_MW_MemberTask, to this partial class.
Partial Public Class BI_TariffGroupProjectOther

    Public Property Extra_MW_MemberTask As Integer

End Class
