''' <summary>
''' Helpers for splitting delimited text, reformatting delimited numbers and finding a name in a
''' ListView. NextPiece is called repeatedly with one Position variable, which it advances past each
''' delimiter and sets to 0 after the last piece, so a caller's loop ends when Position drops below
''' 1.
''' </summary>
Module StringLib
    Function NextPiece(ByVal SearchText As String, ByVal Delim As String, ByRef Position As Integer) As String
        If Position < 1 Then
            Return Nothing
        End If

        ' InStr is 1-based, so for "a,b" from Position 1 it finds "," at 2, returns "a" and moves
        ' Position to 3.
        Dim NextPosition As Integer = InStr(Position, SearchText, Delim, CompareMethod.Binary)
        If NextPosition = 0 Then
            NextPiece = Mid(SearchText, Position)
            Position = 0
        Else
            NextPiece = Mid(SearchText, Position, NextPosition - Position)
            Position = NextPosition + Len(Delim)
        End If
    End Function
    Function FormatMultipleNumbers(ByVal sourceText As String, ByVal delim As String, ByVal precision As Integer) As String
        Dim strFormat As String
        Dim m As Integer
        Dim result As String = String.Empty
        Dim arrList() As String
        strFormat = "0"
        ' Precision 2 builds "0.00", while precision 0 or less leaves "0" and rounds to whole
        ' numbers.
        For m = 1 To precision
            If m = 1 Then
                strFormat = strFormat & ".0"
            Else
                strFormat = strFormat & "0"
            End If
        Next

        ' Only the first character of delim splits the text, yet the full delim is rejoined. Val
        ' reads leading digits, so a non-numeric piece formats as 0.
        arrList = sourceText.Split(CChar(delim))
        For m = 1 To arrList.Length
            result = result & Format(Val(arrList(m - 1)), strFormat)
            If m < arrList.Length Then result = result & delim
        Next
        Return result
    End Function
    Function isDuplicate(ByRef Name As String, ByVal List As ListView) As Integer
        Dim i As Integer

        For i = 0 To List.Items.Count - 1
            ' Returns the first exactly matching item's index, else -1.
            If Name = List.Items(i).Text Then Return i
        Next i

        Return -1
    End Function
    Public Function StripStartEndDelimiters(ByVal sourceString As String, ByVal delimiter As Char) As String
        Dim result As String = String.Empty
        ' Only the first character is tested, and the last character is then dropped unchecked.
        If sourceString.Chars(0) = delimiter Then
            result = sourceString.Substring(1, sourceString.Length - 2)
        Else
            result = sourceString
        End If
        Return result
    End Function
    Public Function GetStringElement(ByVal sourceString As String, ByVal index As Integer, ByVal delimiter As String) As String
        If index = 0 And sourceString.Contains(delimiter) = False Then Return sourceString
        If index > 0 And sourceString.Contains(delimiter) = False Then Return String.Empty

        Dim tempArray As New ArrayList
        Dim remainder As String
        Dim length As Integer

        remainder = sourceString
        While remainder.Contains(delimiter)
            ' With ";" the text "a;b;c" yields "a", "b" and "c", so index 2 returns "c".
            tempArray.Add(remainder.Substring(0, remainder.IndexOf(delimiter)))
            length = remainder.Length - remainder.IndexOf(delimiter) - 1
            remainder = remainder.Substring(remainder.IndexOf(delimiter) + 1, length)
        End While
        tempArray.Add(remainder) ' Add the last element
        Return CStr(tempArray(index))
    End Function

End Module
