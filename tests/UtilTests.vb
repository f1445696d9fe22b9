Imports System.Globalization

Public Class UtilTests

    ''' <summary>
    ''' Property names are written exactly as the sort strings spell them, because the sort key is
    ''' matched against these names.
    ''' </summary>
    Private Class Row
        Public Property USR_NAME As String
        Public Property USR_ID As Long
    End Class

    <Fact>
    Public Sub OrderBySortsByTheNamedPropertyAndDirection()
        ' The names and the ids run in different orders across the three rows, so each key and
        ' direction gives its own sequence: by name descending c, b, a; by id 1, 2, 3 or 3, 2, 1.
        Dim rows = {New Row With {.USR_NAME = "b", .USR_ID = 2}, New Row With {.USR_NAME = "a", .USR_ID = 3}, New Row With {.USR_NAME = "c", .USR_ID = 1}}.AsQueryable()
        Assert.Equal({"c", "b", "a"}, Util.OrderBy(rows, "USR_NAME DESC").Select(Function(r) r.USR_NAME).ToArray())
        Assert.Equal({1L, 2L, 3L}, Util.OrderBy(rows, "USR_ID Ascending").Select(Function(r) r.USR_ID).ToArray())
        Assert.Equal({3L, 2L, 1L}, Util.OrderBy(rows, "USR_ID Descending").Select(Function(r) r.USR_ID).ToArray())
        ' Lowercase "usr_name" throws even though a USR_NAME property exists, so the name match is
        ' case-sensitive; an empty sort string throws too.
        Assert.Throws(Of ArgumentException)(Function() Util.OrderBy(rows, "usr_name"))
        Assert.Throws(Of ArgumentException)(Function() Util.OrderBy(rows, ""))
    End Sub

    <Fact>
    Public Sub DatesParseDayFirstAndTheBlankMaskIsNoDate()
        ' "04/03/2026" becomes 4 March, not 3 April, so the day comes first.
        Assert.Equal(New Date(2026, 3, 4), Util.CTypeDate("04/03/2026"))
        ' Day 31 of month 31 returns Date.MinValue instead of throwing.
        Assert.Equal(Date.MinValue, Util.CTypeDate("31/31/2026"))
        ' The empty mask "/  /" gives Nothing, while the date-only conversion would give a Date.
        Assert.Null(Util.CTypeDateString("/  /"))
        Assert.Equal(New Date(2026, 12, 1), Util.CTypeDateString("01/12/2026"))
        ' 29 February is valid in 2024, a leap year, but not in 2026; month 13 is invalid in any
        ' year.
        Assert.True(Util.ValidarFecha(29, 2, 2024))
        Assert.False(Util.ValidarFecha(29, 2, 2026))
        Assert.False(Util.ValidarFecha(1, 13, 2026))
    End Sub

    <Fact>
    Public Sub InnerExceptionMessageKeepsTheFirstOracleError()
        ' The message is read from the inner exception and cut from the first ORA- code up to the
        ' second one, so the ORA-06512 trace is dropped.
        Dim ex As New Exception("outer", New Exception("Error ORA-00001: unique constraint ORA-06512: at line 1"))
        Assert.Equal("ORA-00001: unique constraint ", Util.GetInnerExceptionMessage(ex))
        ' With no inner exception, the message is returned whole.
        Assert.Equal("plain", Util.GetInnerExceptionMessage(New Exception("plain")))
    End Sub

    <Fact>
    Public Sub TxtOnlyNumberRejectsAllButDigitsControlKeysAndTheDecimalChar()
        ' True means the key is rejected: digits and backspace (8) pass, letters are rejected.
        Assert.False(Util.TxtOnlyNumber("7"c))
        Assert.False(Util.TxtOnlyNumber(ChrW(8)))
        Assert.True(Util.TxtOnlyNumber("x"c))
        ' A comma is rejected unless it is passed as the decimal character.
        Assert.True(Util.TxtOnlyNumber(","c))
        Assert.False(Util.TxtOnlyNumber(","c, ","))
    End Sub

End Class
