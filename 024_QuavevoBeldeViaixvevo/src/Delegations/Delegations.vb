' Declares two parameterless delegate types; Form2 uses SnagaDelegation to call Pilatch.
Namespace Delegations

#Region "netfx18 Tasking"
    Friend Delegate Sub SnagaDelegation()
    Friend Delegate Sub Pils()
#End Region

End Namespace
