''' <summary>
''' Expanded comes first, so it is the zero default of an unset field.
''' </summary>
Public Enum NodeState
    Expanded
    Collapsed
End Enum
