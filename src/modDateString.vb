''' <summary>
''' DateString(d) is the day number of d as plain text: whole days since 1 January 2000, so that
''' Val of one minus Val of another is the count of days between them. frmMain keeps the trial
''' start day this way.
''' </summary>
Module modDateString
    Public Function DateString(ByVal d As Date) As String
        Return CStr(CLng((d.Date - New Date(2000, 1, 1)).TotalDays))
    End Function
End Module
