Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

#Region "Form Definition"

#End Region

End Class
End Namespace
