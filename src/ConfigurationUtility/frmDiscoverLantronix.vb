Namespace ConfigurationUtility
''' <summary>
''' Lists the Lantronix modules found on the network; after OK, IPAddress and Version describe the
''' chosen one.
''' </summary>
Public Class frmDiscoverLantronix
    Inherits System.Windows.Forms.Form

    Public IPAddress As String = ""
    Public Version As String = ""
End Class
End Namespace
