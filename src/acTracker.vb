''' <summary>
''' Shares global state: a list, a 1000-entry string array with its count, and a loadNumbers object.
''' </summary>
Module ACtracker
    Public areaCodesTracker As New ArrayList
    Public loadedAC(999) As String
    Public numberOfLoadedAC As Integer
    Public phonenumbers As New loadNumbers
End Module
