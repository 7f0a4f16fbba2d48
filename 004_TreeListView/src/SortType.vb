''' <summary>
''' Sort choices: by text or by ID, ascending or descending, or none.
''' </summary>
Public Enum SortType
    TextAscending
    TextDescending
    IDAscending
    IDDescending
    NoSort
End Enum
