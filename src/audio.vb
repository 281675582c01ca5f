''' <summary>
''' Value type holding seven String fields; anno is text too, never parsed as a number.
''' </summary>
Friend Structure audio
    Dim titolo As String
    Dim album As String
    Dim artista As String
    Dim genere As String
    Dim anno As String
    Dim file As String
    Dim cover As String
End Structure
