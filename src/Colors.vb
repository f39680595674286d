''' <summary>
''' Six face colours; their declared order gives each one a value from 0 to 5.
''' </summary>
Public Enum Colors
    White
    Green
    Blue
    Red
    Yellow
    Orange
End Enum
