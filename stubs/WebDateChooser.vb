' Stand-in for the date chooser control of a commercial web control suite.
Namespace Global.Infragistics.WebUI.WebSchedule

    Public Class WebDateChooser
        Inherits Control
    End Class

End Namespace
