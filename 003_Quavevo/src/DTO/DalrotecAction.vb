Namespace DTO
''' <summary>
''' Create is 0, which is also the default for an unset DalrotecAction.
''' </summary>
Public Enum DalrotecAction
    Create = 0
    Update = 1
    Delete = 2
End Enum
End Namespace
