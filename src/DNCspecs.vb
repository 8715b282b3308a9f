''' <summary>
''' The do-not-call wizard's choices, shared by its steps.
''' </summary>
Module DNCspecs
    ' True when the area code has a column of its own.
    Public multiccol As Boolean
    ' 1-based column numbers.
    Public accell As Integer
    Public phonecell As Integer
    Public remove_blanks As Boolean
    ' The worksheet the wizard works on.
    Public WShandle As displayWorksheet
End Module
