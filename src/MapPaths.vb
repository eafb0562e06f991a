''' <summary>
''' Folder and file names that the save, export, open and launch code joins into paths. Folder
''' values end with "\" and file values begin with it; the two image names stay bare because
''' RenameFile takes a bare name.
''' </summary>
Module MapPaths
    Public MainPath As String = Application.StartupPath
    Public LVLDir As String = MainPath & "\export\"
    Public ToolDir As String = MainPath & "\tools\"
    Public Map_SavePos As String = MainPath & "\maps\"
    Public Const BackSlash As String = "\"
    Public Const DataFolderText As String = "dat"
    Public Const Global_PictureboxStatus As String = "{0}% completed"

    Public Const Map_FolderFolder As String = "\dat\"
    Public Const Map_FolderMap As String = "\map\"

    Public Const Map_File_Height As String = "\ahdr.dat"
    Public Const Map_File_Water As String = "\water.dat"
    Public Const Map_File_Attr As String = "\attr.dat"
    Public Const Map_File_Tile As String = "\tile.dat"
    Public Const Map_File_ShadowMap As String = "\shadowmap.bmp"
    Public Const Map_ImageFilename As String = "minimapmask.tga"
    Public Const Map_File_Minimap As String = "\minimapmask.png"
    Public Const Map_File_MinimapTarget As String = "\" & Map_ImageFilename
    Public Const Map_ImageDX9Filename As String = "shadowmapDDS.bmp"
    Public Const Map_File_ShadowDDS As String = "\shadowmapDDS.png"
    Public Const Map_File_ShadowDDSTarget As String = "\" & Map_ImageDX9Filename
    Public Const Map_File_Heightdef As String = "\heightdef.txt"
    Public Const Map_File_Watercolor As String = "\watercolor.txt"
    Public Const Map_Header_Heightdef As String = "heightdef"
    Public Const Map_Header_Watercolor As String = "watercolor"

    Public Const Map_File_Readme As String = "\readme.txt"
    Public Const Map_File_BMPMap As String = "\bmpmap.txt"
    Public Const Map_File_DatExtension As String = "\datfolder.txt"
    Public Const Map_File_RMD_Regen As String = "\regen.rmd"
    Public Const Map_File_RMD_NoRegen As String = "\noregen.rmd"
    Public Const Map_File_Starloc As String = "\starloc.txt"
    Public Const Map_File_Planetmod As String = "\planetmod.txt"
    Public Const Map_File_Planetloc As String = "\planetloc.txt"
    Public Const Map_File_PlanetRegen As String = "\planetregen.txt"
    Public Const Map_FileMapDefinitions As String = "\mapdefinitions.txt"

    ''' <summary>
    ''' GDI+ opens and writes image files itself, past Mono's MONO_IOMAP, so a path handed to it
    ''' gets the platform's own separator in place of "\".
    ''' </summary>
    Public Function ImagePath(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function
End Module
