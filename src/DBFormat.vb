''' <summary>
''' What IsThisTheNewDatabaseFormat returns: 1 for the current format, 2 for an older one.
''' </summary>
Public Enum DBFormat
    Valid = 1
    ValidOld = 2
End Enum
