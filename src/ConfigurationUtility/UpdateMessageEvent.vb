Namespace ConfigurationUtility
''' <summary>
''' Update Status handler
''' </summary>
Public Delegate Sub UpdateMessageHandler(ByVal mac As ProXRDeviceInfo)
End Namespace
