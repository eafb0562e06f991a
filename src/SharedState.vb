''' <summary>
''' Keeps the program's message texts in one row of a fixed string table: CreateText fills it and
''' GetText returns the entry at a given column. CreateText has to run first, since until then every
''' lookup returns Nothing.
''' </summary>
Module SharedState
    Private itemCount As Integer = 0
    ''' <summary>
    ''' Bounds 0 and 20 give one row of 21 columns.
    ''' </summary>
    Private entries(0, 20) As String

    ''' <summary>
    ''' Fills the texts that the form reads through GetText.
    ''' </summary>
    Public Sub CreateText()
        entries(0, 0) = "The image size does not match the size of the map layer."
        entries(0, 1) = "The map's data folder does not exist in the export folder, so no Lowdeepinfo.bin can be written."
        entries(0, 2) = "The level files that the map tool needs are missing."
        entries(0, 3) = "The map's data folder does not exist in the export folder, so the map tool can't start."
        entries(0, 4) = "Map opened in"
        ' Columns 5 to 8 are never filled, so GetText returns Nothing for them.
        entries(0, 9) = "Saving..."
        entries(0, 10) = "Map files exported in"
        entries(0, 11) = "Checking for updates..."
        entries(0, 12) = "A new version is available"
        entries(0, 13) = "A new version of MapConv is available for download."
        entries(0, 14) = "No update found"
        entries(0, 15) = "This is the newest version of MapConv."
        entries(0, 16) = "Update check failed"
        entries(0, 17) = "The newest version could not be read, so the update check failed."
        ' This text and the one in column 20 end with a space, so a file name can follow directly.
        entries(0, 18) = "Error while reading the image file "
        entries(0, 19) = ": "
        entries(0, 20) = "Error while reading the data file "
    End Sub

    Public Function GetText(ByVal index As Integer) As String
        ' An index outside 0 to 20 throws IndexOutOfRangeException.
        Return entries(0, index)
    End Function
End Module
