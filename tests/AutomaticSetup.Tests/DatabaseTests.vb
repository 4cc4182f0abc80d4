Imports System.Data

''' <summary>Rebuild and ExecSQL on the Jet stand-in: the databases that jobs 7 to 9 rest on.</summary>
Public Class DatabaseTests
    Implements IDisposable

    ' Made before xunit calls a test: Mono sets modData up, reading the registry, when it compiles
    ' a method that uses it, so the keys must be written by then.
    Private ReadOnly box As New Sandbox

    Private Shared ReadOnly Tables As String() = {"tblAcftType", "tblAnnualTotals", "tblAuxFlightTime", "tblEventAcc", "tblEventInfo", "tblEventType", "tblFlightLogPPC", "tblICAO", "tblOPRData", "tblPeriodName", "tblUserPref"}

    Private Shared Function Rebuild(ByVal form As frmAutoSetup) As Boolean
        Return CBool(GetType(frmAutoSetup).GetMethod("Rebuild", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        box.Dispose()
    End Sub

    <Fact>
    Public Sub Rebuild_CopiesEveryTableIntoTheShell_WithTheFlightTimesAndTheSixthPeriodRenumbered()
        ' Jet keeps the date alone for a DBDate parameter, so the times arrive through the x columns
        ' and stand on Jet's zero date.
        Make(sMDBPath, "desktop")
        Databases.Make(sMDBOldPath, "device")
        Dim ok As Boolean
        Ui.Run(Sub() ok = Rebuild(New frmAutoSetup))
        Assert.True(ok)
        For Each table As String In Tables
            Assert.Equal(Query(sMDBOldPath, "SELECT * FROM " & table).Rows.Count, Query(sMDBPath, "SELECT * FROM " & table).Rows.Count)
        Next
        Dim flight As DataRow = Query(sMDBPath, "SELECT * FROM tblFlightLogPPC WHERE EventID = 1").Rows(0)
        Assert.Equal(New Date(1899, 12, 30, 9, 5, 0), CDate(flight("dteOut")))
        Assert.Equal(New Date(1899, 12, 30, 9, 15, 0), CDate(flight("dteOff")))
        Assert.Equal(New Date(1899, 12, 30, 10, 30, 0), CDate(flight("dteOn")))
        Assert.Equal(New Date(1899, 12, 30, 10, 40, 0), CDate(flight("dteIn")))
        Assert.Equal(#3/5/2025#, CDate(flight("dteDate")))
        Assert.Equal("N172SP", flight("strTail"))
        Assert.False(flight.Table.Columns.Contains("Outx") OrElse flight.Table.Columns.Contains("Inx"))
        Assert.Equal("KDOV", Query(sMDBPath, "SELECT ICAO FROM tblICAO WHERE ICAOID = 1").Rows(0)(0))
        Assert.Equal("Custom", Query(sMDBPath, "SELECT Name FROM tblPeriodName WHERE PeriodID = 6").Rows(0)(0))

        ' The rebuilt file is read again, as a later run reads it.
        Dim ds As New DataSet
        Dim n As Integer
        ExecSQL("SELECT * FROM tblFlightLogPPC", n, "New", ds)
        Assert.Equal(2, n)
    End Sub

    <Fact>
    Public Sub Rebuild_FailsNamingTheTable_WhenThereAreFewerThanSixPeriods()
        Make(sMDBPath)
        Databases.Make(sMDBOldPath, "device")
        Execute(sMDBOldPath, "DELETE FROM tblPeriodName WHERE PeriodID = 9")
        Dim ok As Boolean = True
        Dim answered As List(Of String) = Press("Table:Period Name Index Error", "OK")
        Ui.Run(Sub() ok = Rebuild(New frmAutoSetup))
        Assert.False(ok)
        Assert.Single(answered)
    End Sub

    <Fact>
    Public Sub ExecSQL_RunsOnTheNewOrTheOldDatabase_AndAMissingFileFails()
        Make(sMDBPath)
        Make(sMDBOldPath)
        Dim n As Integer
        ExecSQL("INSERT INTO tblUserPref(PrefID, PrefText) VALUES(1, ""New"")", n, "New")
        Assert.Equal(1, n)
        ExecSQL("INSERT INTO tblUserPref(PrefID, PrefText) VALUES(1, ""Old"")", n)
        Dim ds As New DataSet
        ExecSQL("SELECT PrefText FROM tblUserPref", n, "New", ds)
        Assert.Equal(1, n)
        Assert.Equal("New", ds.Tables(0).Rows(0)(0))
        Assert.Equal("Old", Query(sMDBOldPath, "SELECT PrefText FROM tblUserPref").Rows(0)(0))

        File.Delete(sMDBOldPath)
        Assert.Throws(Of FileNotFoundException)(Sub() ExecSQL("DELETE FROM tblUserPref", n))
        Assert.False(File.Exists(sMDBOldPath))
    End Sub
End Class
