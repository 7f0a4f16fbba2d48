''' <summary>
''' Collapsed is the default for new nodes and what every childless node reports.
''' Expanded comes first, so it is the zero default of an unset field.
''' </summary>
Public Enum NodeState
    Expanded
    Collapsed
End Enum
