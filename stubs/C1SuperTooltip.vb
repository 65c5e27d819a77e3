' Stand-in for the ComponentOne C1SuperTooltip label, which no package registry serves here:
' a plain WinForms Label.
Namespace Global.C1.Win.C1SuperTooltip

    Public Class C1SuperLabel
        Inherits Label
    End Class

End Namespace
