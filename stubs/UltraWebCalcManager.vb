' Stand-in for the calc manager control of a commercial web control suite.
Namespace Global.Infragistics.WebUI.UltraWebCalcManager

    Public Class UltraWebCalcManager
        Inherits Control
    End Class

End Namespace
