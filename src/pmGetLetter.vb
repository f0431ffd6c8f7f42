''' <summary>
''' Two lookups turn small integers into display text. getLetter maps 0 to 3 onto the labels "A" to
''' "D". getVariable maps 1 to 24 onto lowercase variable names. Any number outside either range
''' returns an empty string instead of failing.
''' </summary>
Module pmGetLetter
    Public Function getLetter(ByVal x As Integer) As String
        'this function returns the letter of the given number
        Dim Letter As String = ""
        ' Only cases 0 to 3 assign Letter. Any other value, such as 4 or -1, falls through and
        ' leaves Letter at "".
        Select Case x
            Case 0
                Letter = "A"
            Case 1
                Letter = "B"
            Case 2
                Letter = "C"
            Case 3
                Letter = "D"
        End Select

        Return Letter
    End Function

    Public Function getVariable(ByVal number As Integer) As String
        'this function returns the variable used for each equation. can be randomized or sequenced
        Dim result As String = ""
        ' The mapping runs backward, so 24 gives "a" and 1 gives "z". The letters "l" and "o" have
        ' no case. Values such as 0 or 25 match nothing and return "".
        Select Case number
            Case 24
                result = "a"
            Case 23
                result = "b"
            Case 22
                result = "c"
            Case 21
                result = "d"
            Case 20
                result = "e"
            Case 19
                result = "f"
            Case 18
                result = "g"
            Case 17
                result = "h"
            Case 16
                result = "i"
            Case 15
                result = "j"
            Case 14
                result = "k"
            Case 13
                result = "m"
            Case 12
                result = "n"
            Case 11
                result = "p"
            Case 10
                result = "q"
            Case 9
                result = "r"
            Case 8
                result = "s"
            Case 7
                result = "t"
            Case 6
                result = "u"
            Case 5
                result = "v"
            Case 4
                result = "w"
            Case 3
                result = "x"
            Case 2
                result = "y"
            Case 1
                result = "z"
        End Select
        Return result
    End Function
End Module
