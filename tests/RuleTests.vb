Imports System.IO

''' <summary>Rules the jobs rest on: area folder names, regen list formats, object files.</summary>
Public Class RuleTests
    ''' <summary>
    ''' GetFolder joins X then Y, each zero-padded to three digits, so (5, 12) gives 005012 and (10,
    ''' 9) gives 010009.
    ''' </summary>
    <Fact>
    Public Sub AreaNamesPadEachCoordinateToThreeDigits()
        OnUiThread(Sub()
                       Dim main As New MapConvForm()
                       Assert.Equal("005012", main.GetFolder(5, 12))
                       Assert.Equal("010009", main.GetFolder(10, 9))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RegenTypesMapThreeNamesAndKeepTheRest()
        OnUiThread(Sub()
                       Dim main As New MapConvForm()
                       ' Metin, Stone and Npc map to METIN, STONE and NPC_POSITION, while Boss is
                       ' not one of the three and comes back unchanged.
                       Assert.Equal({"METIN", "STONE", "NPC_POSITION", "Boss"}, {"Metin", "Stone", "Npc", "Boss"}.Select(Function(n) main.RegenType(n)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TownListsWriteOnlyThePositionAndReadBackNumberedByLine()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' With format 2 only the two position cells are written, as "30 40=" and a
                       ' newline, and the other seven cells are dropped. Format 3 gives nothing
                       ' for the same row.
                       main.GetDataGridView4.Rows.Add("Town", "30", "40;", "10", "10", "0", "0", "0", "0")
                       Assert.Equal("30 40=" & Environment.NewLine, main.RegenCreate(main.GetDataGridView4, 2))
                       Assert.Equal("", main.RegenCreate(main.GetDataGridView4, 3))
                       main.GetDataGridView4.Rows.Clear()
                       ' Reading skips the // line and the one-word line and ignores words past
                       ' the second, so two rows remain, the second holding 3 and 4 in columns 1
                       ' and 2.
                       main.LoadRegenFromFileTown({"// towns", "1 2", "lonely", "3 4 extra"})
                       Assert.Equal(2, main.GetDataGridView4.RowCount)
                       Assert.Equal({"3", "4"}, {CStr(main.GetDataGridView4(1, 1).Value), CStr(main.GetDataGridView4(2, 1).Value)})
                   End Sub)
    End Sub

    <Fact>
    Public Sub ObjectsAreSavedIntoTheFileOfTheirArea()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       ' On a 2 by 1 map this row is expected only in the second area's object
                       ' file. Both files are written in the working folder rather than a
                       ' NewFolder one, so the test removes them itself.
                       main.GetGrid6.Rows.Add("1", "2", "3", "rock", "a", "b", "c", "1", "1")
                       main.SaveObjects()
                       Dim first = "-596709476Test_Map-596709460000000-596709575"
                       Dim second = "-596709476Test_Map-596709460001000-596709575"
                       Assert.DoesNotContain("rock", File.ReadAllText(first))
                       Assert.Contains("rock", File.ReadAllText(second))
                       File.Delete(first)
                       File.Delete(second)
                   End Sub)
    End Sub
End Class
