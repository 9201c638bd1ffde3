''' <summary>
''' Runs Module1.Main as the program does, in a fresh folder. All tests stay in this one class,
''' because Main uses the working directory and the console.
''' </summary>
Public Class Module1Tests
    ''' <summary>
    ''' Writes each argument as a line of getallen.txt in a new temp folder, runs Main there, and
    ''' returns the lines Main wrote to woorden.txt.
    ''' </summary>
    Private Shared Function Omzetten(ParamArray getallen As String()) As String()
        Dim map As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim oudeMap As String = Directory.GetCurrentDirectory()
        ' Both console streams are saved so that any redirection done by Main is undone in
        ' Finally.
        Dim oudIn As TextReader = Console.In
        Dim oudOut As TextWriter = Console.Out
        Directory.CreateDirectory(map)
        Try
            ' Main's relative file names then resolve inside the temp folder.
            Directory.SetCurrentDirectory(map)
            File.WriteAllLines("getallen.txt", getallen)
            Module1.Main()
            Return File.ReadAllLines("woorden.txt")
        Finally
            Console.SetIn(oudIn)
            Console.SetOut(oudOut)
            ' The old directory is restored before the delete, since the temp folder is the
            ' working directory until then.
            Directory.SetCurrentDirectory(oudeMap)
            Directory.Delete(map, True)
        End Try
    End Function

    <Fact>
    Public Sub ZetElkeRegelOmInWoorden()
        ' Six inputs give seven lines, so woorden.txt ends with an extra empty line.
        Assert.Equal({"een miljoen tweehonderdvierendertigduizend vijfhonderdzevenenzestig",
                      "vijfenveertig",
                      "twaalf miljard driehonderdvijfenveertig miljoen zeshonderdachtenzeventigduizend negenhonderdeen",
                      "een miljoen ",
                      "",
                      "",
                      ""},
                     Omzetten("1234567", "45", "12345678901", "1000000", "", "123456789012"))
    End Sub

    <Fact>
    Public Sub TweeEnDrieKrijgenEenTrema()
        ' The "ë" appears only where twee or drie comes before "en".
        Assert.Equal({"twee", "drie", "tweeëntwintig", "drieëntwintig", "honderdtweeëntwintig",
                      "tweeduizend ", "tweeëntwintigduizend ", "twee miljoen ", "drieëntwintig miljard ",
                      "twaalf", "dertien", ""},
                     Omzetten("2", "3", "22", "23", "122", "2000", "22000", "2000000", "23000000000", "12", "13"))
    End Sub

    <Fact>
    Public Sub AlleenDuizendtalEenVerliestEen()
        ' Only a thousands group of exactly 1 drops "een": 101000 keeps it.
        Assert.Equal({"duizend ", "eenentwintigduizend ", "eenendertigduizend ", "honderdeenduizend ",
                      "honderdduizend ", "een miljoen duizend ", ""},
                     Omzetten("1000", "21000", "31000", "101000", "100000", "1001000"))
    End Sub
End Class
