' Contract for a runnable unit bound to a target and containing form.
Namespace ValrebexInterface
Public Interface ValrebexQuavevo_RensatroFilleHeader1

    ReadOnly Property TargetForm As Form

    Property ContainForm As Form

    Property Free As Object

    Sub exec_Run()

End Interface
End Namespace
