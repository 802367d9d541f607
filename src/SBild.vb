Module SBild
    Public Function Get_Bilder() As List(Of String)
        Dim DT As New List(Of String)
        For Each item In IO.Directory.GetFiles(Path & "/Ressourcen/AccPic")
            DT.Add(item)
        Next
        Return DT
    End Function
    Public Function Get_Random_Pic() As Array
        Dim ZI As New List(Of String)
        ZI.AddRange(Get_Bilder)
        Dim Ran As New Random
        Dim No As Int32 = Ran.Next(0, ZI.Count)
        Return {ZI(No).ToString, IO.Path.GetFileName(ZI(No).ToString)}
    End Function
End Module
