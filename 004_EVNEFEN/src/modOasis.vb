''' <summary>
''' Holds format templates for two attendance web API addresses: {0} takes a key and, in the weekly
''' template, {1} a week number.
''' </summary>
Module modOasis

    Public Const baseAPIUrl As String = "https://www.onlineattendance.com.au/api/v2/?x=getAttendanceDiffForKM&key={0}"
    Public Const OasisAttForWeekAPIUrl As String = "https://www.onlineattendance.com.au/api/v2/?x=GetAttendanceWeeklyForKM&key={0}&weekno={1}"

    Public Function OasisGetModifiedAttendances(ByVal inYearWeek As String) As DataTable

        Dim returnDt As DataTable = Nothing

        Return returnDt

    End Function

End Module
