' Stand-in for Internet Explorer, a host program that is not rebuilt. Built as iexplore.exe in a
' folder named "Internet Explorer", it only writes the address it was asked to open.
Module iexplore
    Sub Main(ByVal args As String())
        Console.WriteLine(String.Join(" ", args))
    End Sub
End Module
