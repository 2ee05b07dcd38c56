''' <summary>
''' Save action values: create is 1 and update is 2, so zero matches neither.
''' </summary>
Public Enum saveButtonFunction

    create = 1
    update = 2

End Enum
