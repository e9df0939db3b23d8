Imports System.Data.OleDb
Imports System.IO.File
Module DimStr

    Public DBconn As OleDbConnection = New OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "/data3.mta")
    Public lastForm As Form

    Public HttpStr As String = "http://www.alvero.example/RentalMate/"
    Public VersionPath As String = Application.StartupPath + "/E/"
    ''' <summary>
    ''' Only the first character of L.txt is kept, and the file is read when this module is first
    ''' used.
    ''' </summary>
    Public VerCharStr As Char = ReadAllText(Application.StartupPath + "/L.txt")
    Public WeekName() As String = {"Sun", "Mon", "Tues", "Wed", "Thur", "Fri", "Sat"}

    ''' <summary>
    ''' The number of days in the month of the given date, for example 29 for "2/10/2028".
    ''' </summary>
    Function GetMonthDays(ByVal DateStr As String) As Integer
        Return Date.DaysInMonth(CDate(DateStr).Year, CDate(DateStr).Month)
    End Function
End Module
