''' <summary>
''' Lists the files in the Ressourcen/AccPic folder under Path and picks one at random, returning
''' its full path and its file name.
''' </summary>
Module SBild
    Public Function Get_Bilder() As List(Of String)
        Dim Bilder As New List(Of String)
        For Each item In IO.Directory.GetFiles(Path & "/Ressourcen/AccPic")
            Bilder.Add(item)
        Next
        Return Bilder
    End Function
    Public Function Get_Random_Pic() As Array
        Dim Bilder As New List(Of String)
        Bilder.AddRange(Get_Bilder)
        Dim Zufall As New Random
        ' The upper bound is exclusive, so Index stays within 0 to Count - 1.
        Dim Index As Int32 = Zufall.Next(0, Bilder.Count)
        Return {Bilder(Index), IO.Path.GetFileName(Bilder(Index))}
    End Function
End Module
