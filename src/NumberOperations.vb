Public Class NumberOperations
    Private phoneNumbers(999) As ArrayList ' areacodes are arbitrary and do not follow a pattern
    Private areacodes(999) As Boolean
    Private areacodeDate(999) As Date ' to log the exparation date/time of the registy entries

    Public Function addAreaCode(ByVal ac As Integer, ByVal d As Date) As Short

        ' ivalidate ac
        If checkValidityOfNumber(ac) = False Then
            addAreaCode = 0
            Exit Function
        End If


        If areacodes(ac) = False Then
            ' A loaded area code keeps its first list and date, so adding it again returns 0.
            phoneNumbers(ac) = New ArrayList
            areacodes(ac) = True
            areacodeDate(ac) = d
            addAreaCode = 1
        Else
            addAreaCode = 0
        End If


    End Function

    Public Function addPhoneNumber(ByVal ac As Integer, ByVal local As Long) As Short

        ' add a phone nuber its area code - housekeeping
        If checkValidityOfNumber(ac) = True AndAlso areacodes(ac) = True And checkValidityOfNumber(local) = True Then
            ' checkNumber finds numbers with BinarySearch, so each goes in at its place in ascending order.
            Dim place As Integer = phoneNumbers(ac).BinarySearch(local)
            phoneNumbers(ac).Insert(If(place < 0, Not place, place), local)
            addPhoneNumber = 1
        Else
            addPhoneNumber = 0
        End If

    End Function

    Public Function removeAreaCode(ByVal ac As Integer) As Short
        If checkValidityOfNumber(ac) = True AndAlso areacodes(ac) = True Then
            areacodes(ac) = False
            areacodeDate(ac) = Nothing
            phoneNumbers(ac).Clear()
            removeAreaCode = 1
        Else
            removeAreaCode = 0
        End If

    End Function

    Public Function removePhoneNumber(ByVal ac As Integer, ByVal n As Long) As Short
        If checkValidityOfNumber(ac) = True AndAlso areacodes(ac) = True And checkValidityOfNumber(n) = True Then
            phoneNumbers(ac).Remove(n)
            removePhoneNumber = 1
        Else
            removePhoneNumber = 0
        End If
    End Function

    Public Function checkNumber(ByVal ac As Integer, ByVal n As Long) As Short
        If checkValidityOfNumber(ac) = True AndAlso areacodes(ac) = True And checkValidityOfNumber(n) = True Then
            If phoneNumbers(ac).BinarySearch(n) > -1 Then
                checkNumber = 1 ' will say it is on the list
            Else
                checkNumber = 0
            End If

        Else
            ' 2 means the area code is not loaded or a number has the wrong digit count, unlike 0
            ' for a number not found.
            checkNumber = 2 ' nubers are outside normal range
        End If
    End Function

    Public Function checkExpiration(ByVal d As Date, ByVal ac As Integer)
        checkExpiration = DateDiff(DateInterval.Day, areacodeDate(ac), d)
    End Function

    Private Function checkValidityOfNumber(ByVal n As Integer)
        ' only three-digit numbers are valid for an areacode
        If n.ToString.Length <> 3 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' An Integer argument picks the three-digit overload and a Long picks this one, so the same
    ''' name checks area codes and local numbers differently.
    ''' </summary>
    Private Function checkValidityOfNumber(ByVal n As Long)
        ' make sure it is easy to use this function for checking both areacodes and full numbers and all purpose checking
        ' numbers must have seven digits
        If n.ToString.Length <> 7 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub getloadedAreaCodes(ByRef activeAC() As Boolean)
        ' Arrays are reference types, so the caller gets this object's own flags, and changing an
        ' element changes which area codes count as loaded.
        activeAC = Me.areacodes ' assign local array to caller's array
    End Sub

End Class
