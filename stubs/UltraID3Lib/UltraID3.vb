' Replacement for HundredMilesSoftware.UltraID3Lib.UltraID3, an outside library that no registry
' serves. It has only what musica calls, and hands the reading of the file's ID3v2 tag to
' TagLibSharp. A frame the file lacks reads as "".
Public Class UltraID3
    Public Property ID3v23Tag As New ID3v23Tag

    Public Sub Read(ByVal path As String)
        ID3v23Tag = New ID3v23Tag
        Using file As TagLib.File = TagLib.File.Create(path)
            Dim tag As TagLib.Tag = file.GetTag(TagLib.TagTypes.Id3v2)
            If tag Is Nothing Then Return
            ID3v23Tag.Title = If(tag.Title, "")
            ID3v23Tag.Album = If(tag.Album, "")
            ID3v23Tag.Artist = If(tag.FirstPerformer, "")
            ID3v23Tag.Genre = If(tag.FirstGenre, "")
            ID3v23Tag.Year = If(tag.Year = 0, "", CStr(tag.Year))
        End Using
    End Sub
End Class

Public Class ID3v23Tag
    Public Property Title As String = ""
    Public Property Album As String = ""
    Public Property Artist As String = ""
    Public Property Genre As String = ""
    Public Property Year As String = ""
End Class
