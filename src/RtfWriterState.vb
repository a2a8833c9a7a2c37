''' <summary>
''' Costante I tipi di Attività possibili.
''' </summary>
Public Enum RtfWriterState
    ''' <summary>
    ''' Possible states of the rich-text writer that produces reports.
    ''' </summary>
    [Start]
    StartGroup
    Character
    ControlWord
    EndGroup
    Closed
End Enum
