' Event handler signatures; the act handler receives a sender, the action handlers only their
' event data.
Namespace Common
' Delegates
Public Delegate Sub MedicalActEventHandler(ByVal sender As Object, ByVal e As MedicalActEventArgs)
Public Delegate Sub MedicalActionEventHandler(ByVal e As MedicalActionEventArgs)
Public Delegate Sub MedicalActionListEventHandler(ByVal e As MedicalActionListEventArgs)
End Namespace
