''' <summary>
''' Collapsed is the default for new nodes and what every childless node reports.
''' </summary>
Public Enum NodeState
    Expanded
    Collapsed
End Enum
