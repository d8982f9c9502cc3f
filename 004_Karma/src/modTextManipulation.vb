''' <summary>
''' Prepares text for use in SQL statements and tidies its spacing. Quotes are doubled so a value
''' can sit inside a single-quoted literal, and blank input becomes the keyword NULL.
''' </summary>
Module modTextManipulation
    Friend Function CleanString(ByVal str As String)
        str = Trim(str)
        If str <> "" Then
            str = Replace(str, "'", "''")
        End If
        Return str
    End Function
    Friend Function CleanSQLString(ByVal str As String)
        If str = Nothing Or Trim(str) = "" Then
            str = "NULL"
        Else
            str = Replace(Trim(str), "'", "''")
            str = "'" & str & "'"
        End If
        Return str
    End Function
    Friend Function CleanSQLInt(ByVal num)
        ' Unlike CleanSQLString, the value is returned without quotes.
        If num Is Nothing OrElse Trim(CStr(num)) = "" Then
            num = "NULL"
        Else
            num = Trim(CStr(num))
        End If
        Return num
    End Function
    Friend Function RemoveExtraSpaces(ByVal SS As String) As String
        ' Each pass halves runs of spaces, so the loop repeats until none remain. For example,
        ' five spaces become three, then two, then one.
        Do While InStr(SS, "  ") <> 0
            SS = Replace(SS, "  ", " ")
        Loop
        Return SS
    End Function
End Module
