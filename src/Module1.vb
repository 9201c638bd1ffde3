''' <summary>
''' Turns each line of getallen.txt, read as a string of decimal digits, into Dutch number words and
''' writes one line of words per input line to woorden.txt. Main cuts the digits into groups of
''' three from the right and puts them in the public fields deel1 (units) to deel4 (billions).
''' omzet1 to omzet4 each turn one group into words in the matching deelNtotaal and add the scale
''' word, and woordomzet joins the four totals into heelwoord. The lookup tables x and y must be
''' filled before any conversion. omzet3 must run before omzet4, because omzet4 rewrites
''' deel3totaal.
''' </summary>
Module Module1
    ''' <summary>
    ''' These module-level Object fields carry state between the procedures. Main sets getal and
    ''' deel1 to deel4, each omzet procedure reads its deel field and writes the matching totaal
    ''' field, and woordomzet reads the totals into heelwoord.
    ''' </summary>
    Public getal As Object
    Public deel1 As Object
    Public deel2 As Object
    Public deel3 As Object
    Public deel4 As Object
    Public heelwoord As Object
    Public deel1totaal As Object
    Public deel2totaal As Object
    Public deel3totaal As Object
    Public deel4totaal As Object

    ''' <summary>
    ''' Word table indexed by value: 0 to 20 and the tens 30 to 90. x(0) is the empty word that
    ''' stands for a zero digit, and indices that are not set here, such as 21 or 35, stay Nothing.
    ''' </summary>
    Private x(90) As String
    ''' <summary>
    ''' Building blocks. y(1) is the tens word for digit 1, y(3) is hundred, and y(4) to y(6) are
    ''' the scale words for thousands, millions and billions with the spacing they are joined with.
    ''' y(0) is never set.
    ''' </summary>
    Private y(7) As String
    ''' <summary>
    ''' Character count of the current line; it picks which branch below splits the line.
    ''' </summary>
    Private lengte As Integer

    Sub Main()
        x(0) = ""
        x(1) = "een"
        x(2) = "twee"
        x(3) = "drie"
        x(4) = "vier"
        x(5) = "vijf"
        x(6) = "zes"
        x(7) = "zeven"
        x(8) = "acht"
        x(9) = "negen"
        x(10) = "tien"
        x(11) = "elf"
        x(12) = "twaalf"
        x(13) = "dertien"
        x(14) = "veertien"
        x(15) = "vijftien"
        x(16) = "zestien"
        x(17) = "zeventien"
        x(18) = "achttien"
        x(19) = "negentien"
        x(20) = "twintig"
        x(30) = "dertig"
        x(40) = "veertig"
        x(50) = "vijftig"
        x(60) = "zestig"
        x(70) = "zeventig"
        x(80) = "tachtig"
        x(90) = "negentig"

        y(1) = "tien"
        y(2) = "tig"
        y(3) = "honderd"
        y(4) = "duizend "
        y(5) = " miljoen "
        y(6) = " miljard "
        y(7) = "&en"

        Dim s As String

        ' Standard input is replaced by a reader on getallen.txt, opened relative to the working
        ' directory, so every Console.ReadLine in Main reads from that file, including the one
        ' after the loop.
        Console.SetIn(New System.IO.StreamReader("getallen.txt"))
        s = Console.ReadLine

        ' The writer overwrites woorden.txt and stays open across the whole loop.
        Dim woorden As New System.IO.StreamWriter("woorden.txt")
        ' Each line is written through at once, so the lines before one that fails are kept.
        woorden.AutoFlush = True

        ' Console.ReadLine returns Nothing at end of file, which ends the loop.
        Do Until s Is Nothing

            getal = s
            ' Len counts every character, so a line with spaces or a sign is split by its full
            ' length.
            lengte = Len(getal)

            ' The totals are cleared for each line, so a group that the branch below does not
            ' convert adds nothing. A line longer than 11 characters matches no branch and gives
            ' an empty heelwoord.
            deel4totaal = ""
            deel3totaal = ""
            deel2totaal = ""
            deel1totaal = ""

            ' Groups are cut from the right with Mid, whose start is 1-based. For "1234567",
            ' lengte is 7, so deel1 = Mid(getal, 5, 3) = "567", deel2 = Mid(getal, 2, 3) = "234",
            ' and deel3, the leftover leading part, = "1". Only the leading group can be shorter
            ' than three characters.
            If lengte <= 3 Then
                deel1 = Mid(getal, 1, lengte)
                omzet1()
            End If

            If lengte > 3 And lengte <= 6 Then
                deel1 = Mid(getal, lengte - 2, 3)
                deel2 = Mid(getal, 1, lengte - 3)
                omzet1()
                omzet2()
            End If

            If lengte > 6 And lengte <= 9 Then
                deel1 = Mid(getal, lengte - 2, 3)
                deel2 = Mid(getal, lengte - 5, 3)
                deel3 = Mid(getal, 1, lengte - 6)
                omzet1()
                omzet2()
                omzet3()
            End If

            ' With at most 11 characters, the billions group deel4 gets one or two digits.
            If lengte > 9 And lengte <= 11 Then
                deel1 = Mid(getal, lengte - 2, 3)
                deel2 = Mid(getal, lengte - 5, 3)
                deel3 = Mid(getal, lengte - 8, 3)
                deel4 = Mid(getal, 1, lengte - 9)
                omzet1()
                omzet2()
                omzet3()
                omzet4()
            End If
            ' For example, "123456789" gives deel3totaal "honderddrieëntwintig miljoen ",
            ' deel2totaal "vierhonderdzesenvijftigduizend " and deel1totaal
            ' "zevenhonderdnegenentachtig", which woordomzet joins in that order.
            woordomzet()
            deel1totaal = ""

            ' Console output is pointed at woorden.txt on every pass, so the WriteLine below goes
            ' to the file and not to the screen.
            Console.SetOut(woorden)
            Console.WriteLine(heelwoord)
            s = Console.ReadLine
        Loop
        ' s is Nothing here, so this writes only a line terminator to the file.
        woorden.WriteLine(s)

        woorden.Close()

        Console.ReadLine()
    End Sub
    ''' <summary>
    ''' Turns the last group, deel1, into words in deel1totaal. The last character is the units
    ''' digit d2, the one before it is the tens digit d3, and the first of three is the hundreds
    ''' digit d1. Units and tens are combined into letters, string replacements then fix the teens
    ''' and the trema, and the hundreds word is put in front.
    ''' </summary>
    Sub omzet1()
        Dim lengte1 As Integer = Len(deel1)

        Dim d1 As String = ""
        Dim d2 As String = ""
        Dim d3 As String = ""

        ' Digits are taken from the right, so a shorter group leaves its higher digit variables as
        ' empty strings.
        If lengte1 = 1 Then d2 = Mid(deel1, 1, 1)
        If lengte1 = 2 Then
            d2 = Mid(deel1, 2, 1)
            d3 = Mid(deel1, 1, 1)
        End If
        If lengte1 = 3 Then
            d2 = Mid(deel1, 3, 1)
            d3 = Mid(deel1, 2, 1)
            d1 = Mid(deel1, 1, 1)
        End If

        Dim letters As String
        Dim dsd As String = ""
        Dim dsd1 As String = ""
        Dim dsd2 As String = ""

        ' The units digit picks its word directly from x. Digit 0 gives the empty x(0), which the
        ' If chain below treats as having no units.
        Select Case d2
            Case 0
                dsd = x(0)
            Case 1
                dsd = x(1)
            Case 2
                dsd = x(2)
            Case 3
                dsd = x(3)
            Case 4
                dsd = x(4)
            Case 5
                dsd = x(5)
            Case 6
                dsd = x(6)
            Case 7
                dsd = x(7)
            Case 8
                dsd = x(8)
            Case 9
                dsd = x(9)
        End Select
        ' Tens digit 1 gives "tien" from y(1) rather than x(10). This lets the teens be built as
        ' units, "en" and "tien", and then rewritten. The other digits pick the tens words x(20)
        ' to x(90).
        Select Case d3
            Case 0
                dsd1 = x(0)
            Case 1
                dsd1 = y(1)
            Case 2
                dsd1 = x(20)
            Case 3
                dsd1 = x(30)
            Case 4
                dsd1 = x(40)
            Case 5
                dsd1 = x(50)
            Case 6
                dsd1 = x(60)
            Case 7
                dsd1 = x(70)
            Case 8
                dsd1 = x(80)
            Case 9
                dsd1 = x(90)
        End Select
        ' The order of these tests matters. Units 0 gives the tens word alone, so 10 gives "tien",
        ' and tens 0 gives the units word alone. Units 2 and 3 get the "&n" marker, which the
        ' twaalf and dertien replacements below take out, and else becomes "ën", as in
        ' "tweeëntwintig". Otherwise, for example, 45 gives "vijfenveertig".
        If dsd = x(0) Then
            letters = dsd1
        ElseIf dsd1 = x(0) Then
            letters = dsd
        ElseIf dsd = x(2) Then
            letters = dsd & "&n" & dsd1
        ElseIf dsd = x(3) Then
            letters = dsd & "&n" & dsd1
        Else
            letters = dsd & "en" & dsd1
        End If


        ' The teens leave the If chain as a units word joined to "tien", and each Replace rewrites
        ' one such form: 14 goes from "vierentien" to "veertien", and 12 from "twee&ntien" to
        ' "twaalf". The "&n" replacement must come last, or the twaalf and dertien forms would
        ' already read "tweeëntien" and "drieëntien" and no longer match.
        Dim eenentien As String = Replace(letters, "eenentien", "elf")
        letters = eenentien
        Dim tweeentien As String = Replace(letters, "twee&ntien", "twaalf")
        letters = tweeentien
        Dim drieentien As String = Replace(letters, "drie&ntien", "dertien")
        letters = drieentien
        Dim vierentien As String = Replace(letters, "vierentien", "veertien")
        letters = vierentien
        Dim vijfentien As String = Replace(letters, "vijfentien", "vijftien")
        letters = vijfentien
        Dim zesentien As String = Replace(letters, "zesentien", "zestien")
        letters = zesentien
        Dim zevenentien As String = Replace(letters, "zevenentien", "zeventien")
        letters = zevenentien
        Dim achtentien As String = Replace(letters, "achtentien", "achttien")
        letters = achtentien
        Dim negenentien As String = Replace(letters, "negenentien", "negentien")
        letters = negenentien
        Dim trema As String = Replace(letters, "&n", "ën")
        letters = trema

        ' Hundreds digit 1 gives "honderd" alone, and other digits give the units word plus
        ' "honderd", so 3 gives "driehonderd". Digit 0 adds nothing in front.
        Select Case d1
            Case 0
                dsd2 = x(0)
            Case 1
                dsd2 = y(3)
            Case 2
                dsd2 = x(2) & y(3)
            Case 3
                dsd2 = x(3) & y(3)
            Case 4
                dsd2 = x(4) & y(3)
            Case 5
                dsd2 = x(5) & y(3)
            Case 6
                dsd2 = x(6) & y(3)
            Case 7
                dsd2 = x(7) & y(3)
            Case 8
                dsd2 = x(8) & y(3)
            Case 9
                dsd2 = x(9) & y(3)
        End Select
        ' The parts are joined with no separator. 245 gives "tweehonderd" & "vijfenveertig" =
        ' "tweehonderdvijfenveertig", and 100 gives "honderd" because letters is empty.
        deel1totaal = dsd2 & letters
    End Sub

    ''' <summary>
    ''' Converts the thousands group, deel2, with the same digit-to-word steps as omzet1. d5 is the
    ''' units digit, d6 the tens and d4 the hundreds. It appends y(4), "duizend ", which has no
    ''' leading space, so it attaches straight to the words before it.
    ''' </summary>
    Sub omzet2()
        Dim lengte2 As Integer = Len(deel2)

        Dim d4 As String = ""
        Dim d5 As String = ""
        Dim d6 As String = ""

        If lengte2 = 1 Then d5 = Mid(deel2, 1, 1)
        If lengte2 = 2 Then
            d5 = Mid(deel2, 2, 1)
            d6 = Mid(deel2, 1, 1)
        End If
        If lengte2 = 3 Then
            d5 = Mid(deel2, 3, 1)
            d6 = Mid(deel2, 2, 1)
            d4 = Mid(deel2, 1, 1)
        End If

        Dim letters As String
        Dim dsd As String = ""
        Dim dsd1 As String = ""
        Dim dsd2 As String = ""

        Select Case d5
            Case 0
                dsd = x(0)
            Case 1
                dsd = x(1)
            Case 2
                dsd = x(2)
            Case 3
                dsd = x(3)
            Case 4
                dsd = x(4)
            Case 5
                dsd = x(5)
            Case 6
                dsd = x(6)
            Case 7
                dsd = x(7)
            Case 8
                dsd = x(8)
            Case 9
                dsd = x(9)
        End Select
        Select Case d6
            Case 0
                dsd1 = x(0)
            Case 1
                dsd1 = y(1)
            Case 2
                dsd1 = x(20)
            Case 3
                dsd1 = x(30)
            Case 4
                dsd1 = x(40)
            Case 5
                dsd1 = x(50)
            Case 6
                dsd1 = x(60)
            Case 7
                dsd1 = x(70)
            Case 8
                dsd1 = x(80)
            Case 9
                dsd1 = x(90)
        End Select

        If dsd = x(0) Then
            letters = dsd1
        ElseIf dsd1 = x(0) Then
            letters = dsd
        ElseIf dsd = x(2) Then
            letters = dsd & "&n" & dsd1
        ElseIf dsd = x(3) Then
            letters = dsd & "&n" & dsd1
        Else
            letters = dsd & "en" & dsd1
        End If

        Dim eenentien As String = Replace(letters, "eenentien", "elf")
        letters = eenentien
        Dim tweeentien As String = Replace(letters, "twee&ntien", "twaalf")
        letters = tweeentien
        Dim drieentien As String = Replace(letters, "drie&ntien", "dertien")
        letters = drieentien
        Dim vierentien As String = Replace(letters, "vierentien", "veertien")
        letters = vierentien
        Dim vijfentien As String = Replace(letters, "vijfentien", "vijftien")
        letters = vijfentien
        Dim zesentien As String = Replace(letters, "zesentien", "zestien")
        letters = zesentien
        Dim zevenentien As String = Replace(letters, "zevenentien", "zeventien")
        letters = zevenentien
        Dim achtentien As String = Replace(letters, "achtentien", "achttien")
        letters = achtentien
        Dim negenentien As String = Replace(letters, "negenentien", "negentien")
        letters = negenentien
        Dim trema As String = Replace(letters, "&n", "ën")
        letters = trema
        ' Removes the "een" of a group whose value is 1, so that it gives "duizend" and not
        ' "eenduizend". 21 and 101 keep their "een".
        If Val(deel2) = 1 Then
            Dim alleeenentien As String = Replace(letters, "een", "")
            letters = alleeenentien
        End If

        Select Case d4
            Case 0
                dsd2 = x(0)
            Case 1
                dsd2 = y(3)
            Case 2
                dsd2 = x(2) & y(3)
            Case 3
                dsd2 = x(3) & y(3)
            Case 4
                dsd2 = x(4) & y(3)
            Case 5
                dsd2 = x(5) & y(3)
            Case 6
                dsd2 = x(6) & y(3)
            Case 7
                dsd2 = x(7) & y(3)
            Case 8
                dsd2 = x(8) & y(3)
            Case 9
                dsd2 = x(9) & y(3)
        End Select

        ' The scale word is appended even when the group adds no words; the test below removes it
        ' again in that case.
        deel2totaal = dsd2 & letters & y(4)
        ' IsNot compares string references, not contents, and dsd holds the x(1) reference only
        ' when the units digit is 1. A "000" group gives plain "duizend " with dsd set to x(0), so
        ' the total is cleared and 1000000 gets no "duizend". A "001" group keeps "duizend",
        ' because its "een" was removed above and dsd is x(1).
        If (deel2totaal = y(4)) And (dsd IsNot x(1)) Then
            deel2totaal = ""
        End If
    End Sub

    ''' <summary>
    ''' Converts the millions group, deel3, like omzet1 (d8 units, d9 tens, d7 hundreds) and appends
    ''' y(5), " miljoen ", which has a space on both sides. Unlike omzet2, there is no step that
    ''' removes "een", so a "001" group gives "een miljoen ".
    ''' </summary>
    Sub omzet3()
        Dim lengte3 As Integer = Len(deel3)

        Dim d7 As String = ""
        Dim d8 As String = ""
        Dim d9 As String = ""

        If lengte3 = 1 Then d8 = Mid(deel3, 1, 1)
        If lengte3 = 2 Then
            d8 = Mid(deel3, 2, 1)
            d9 = Mid(deel3, 1, 1)
        End If
        If lengte3 = 3 Then
            d8 = Mid(deel3, 3, 1)
            d9 = Mid(deel3, 2, 1)
            d7 = Mid(deel3, 1, 1)
        End If

        Dim letters As String
        Dim dsd As String = ""
        Dim dsd1 As String = ""
        Dim dsd2 As String = ""

        Select Case d8
            Case 0
                dsd = x(0)
            Case 1
                dsd = x(1)
            Case 2
                dsd = x(2)
            Case 3
                dsd = x(3)
            Case 4
                dsd = x(4)
            Case 5
                dsd = x(5)
            Case 6
                dsd = x(6)
            Case 7
                dsd = x(7)
            Case 8
                dsd = x(8)
            Case 9
                dsd = x(9)
        End Select
        Select Case d9
            Case 0
                dsd1 = x(0)
            Case 1
                dsd1 = y(1)
            Case 2
                dsd1 = x(20)
            Case 3
                dsd1 = x(30)
            Case 4
                dsd1 = x(40)
            Case 5
                dsd1 = x(50)
            Case 6
                dsd1 = x(60)
            Case 7
                dsd1 = x(70)
            Case 8
                dsd1 = x(80)
            Case 9
                dsd1 = x(90)
        End Select
        If dsd = x(0) Then
            letters = dsd1
        ElseIf dsd1 = x(0) Then
            letters = dsd
        ElseIf dsd = x(2) Then
            letters = dsd & "&n" & dsd1
        ElseIf dsd = x(3) Then
            letters = dsd & "&n" & dsd1
        Else
            letters = dsd & "en" & dsd1
        End If

        Dim eenentien As String = Replace(letters, "eenentien", "elf")
        letters = eenentien
        Dim tweeentien As String = Replace(letters, "twee&ntien", "twaalf")
        letters = tweeentien
        Dim drieentien As String = Replace(letters, "drie&ntien", "dertien")
        letters = drieentien
        Dim vierentien As String = Replace(letters, "vierentien", "veertien")
        letters = vierentien
        Dim vijfentien As String = Replace(letters, "vijfentien", "vijftien")
        letters = vijfentien
        Dim zesentien As String = Replace(letters, "zesentien", "zestien")
        letters = zesentien
        Dim zevenentien As String = Replace(letters, "zevenentien", "zeventien")
        letters = zevenentien
        Dim achtentien As String = Replace(letters, "achtentien", "achttien")
        letters = achtentien
        Dim negenentien As String = Replace(letters, "negenentien", "negentien")
        letters = negenentien
        Dim trema As String = Replace(letters, "&n", "ën")
        letters = trema

        Select Case d7
            Case 0
                dsd2 = x(0)
            Case 1
                dsd2 = y(3)
            Case 2
                dsd2 = x(2) & y(3)
            Case 3
                dsd2 = x(3) & y(3)
            Case 4
                dsd2 = x(4) & y(3)
            Case 5
                dsd2 = x(5) & y(3)
            Case 6
                dsd2 = x(6) & y(3)
            Case 7
                dsd2 = x(7) & y(3)
            Case 8
                dsd2 = x(8) & y(3)
            Case 9
                dsd2 = x(9) & y(3)
        End Select

        deel3totaal = dsd2 & letters & y(5)
        ' This is the same reference test as in omzet2, so an all-zero millions group, such as the
        ' "000" in 1000000000, gives nothing.
        If (deel3totaal = y(5)) And (dsd IsNot x(1)) Then
            deel3totaal = ""
        End If

        ' A total that still equals y(5) here loses its leading space; omzet4 turns "miljoen "
        ' back into " miljoen ".
        If deel3totaal = y(5) Then
            deel3totaal = "miljoen "
        End If
    End Sub

    ''' <summary>
    ''' Converts the billions group, deel4, the same way and appends y(6), " miljard ". d1 to d3
    ''' hold the units, tens and hundreds digits as in omzet1, and the hundreds word goes into dsd3.
    ''' </summary>
    Sub omzet4()
        Dim lengte4 As Integer = Len(deel4)

        Dim d1 As String = ""
        Dim d2 As String = ""
        Dim d3 As String = ""

        If lengte4 = 1 Then d2 = Mid(deel4, 1, 1)
        If lengte4 = 2 Then
            d2 = Mid(deel4, 2, 1)
            d3 = Mid(deel4, 1, 1)
        End If
        If lengte4 = 3 Then
            d2 = Mid(deel4, 3, 1)
            d3 = Mid(deel4, 2, 1)
            d1 = Mid(deel4, 1, 1)
        End If

        Dim letters As String = ""
        Dim dsd As String = ""
        Dim dsd1 As String = ""
        Dim dsd3 As String = ""

        Select Case d2
            Case 0
                dsd = x(0)
            Case 1
                dsd = x(1)
            Case 2
                dsd = x(2)
            Case 3
                dsd = x(3)
            Case 4
                dsd = x(4)
            Case 5
                dsd = x(5)
            Case 6
                dsd = x(6)
            Case 7
                dsd = x(7)
            Case 8
                dsd = x(8)
            Case 9
                dsd = x(9)
        End Select

        Select Case d3
            Case 0
                dsd1 = x(0)
            Case 1
                dsd1 = y(1)
            Case 2
                dsd1 = x(20)
            Case 3
                dsd1 = x(30)
            Case 4
                dsd1 = x(40)
            Case 5
                dsd1 = x(50)
            Case 6
                dsd1 = x(60)
            Case 7
                dsd1 = x(70)
            Case 8
                dsd1 = x(80)
            Case 9
                dsd1 = x(90)
        End Select
        If dsd = x(0) Then
            letters = dsd1
        ElseIf dsd1 = x(0) Then
            letters = dsd
        ElseIf dsd = x(2) Then
            letters = dsd & "&n" & dsd1
        ElseIf dsd = x(3) Then
            letters = dsd & "&n" & dsd1
        Else
            letters = dsd & "en" & dsd1
        End If

        Dim eenentien As String = Replace(letters, "eenentien", "elf")
        letters = eenentien
        Dim tweeentien As String = Replace(letters, "twee&ntien", "twaalf")
        letters = tweeentien
        Dim drieentien As String = Replace(letters, "drie&ntien", "dertien")
        letters = drieentien
        Dim vierentien As String = Replace(letters, "vierentien", "veertien")
        letters = vierentien
        Dim vijfentien As String = Replace(letters, "vijfentien", "vijftien")
        letters = vijfentien
        Dim zesentien As String = Replace(letters, "zesentien", "zestien")
        letters = zesentien
        Dim zevenentien As String = Replace(letters, "zevenentien", "zeventien")
        letters = zevenentien
        Dim achtentien As String = Replace(letters, "achtentien", "achttien")
        letters = achtentien
        Dim negenentien As String = Replace(letters, "negenentien", "negentien")
        letters = negenentien
        Dim trema As String = Replace(letters, "&n", "ën")
        letters = trema

        Select Case d1
            Case 0
                dsd3 = x(0)
            Case 1
                dsd3 = y(3)
            Case 2
                dsd3 = x(2) & y(3)
            Case 3
                dsd3 = x(3) & y(3)
            Case 4
                dsd3 = x(4) & y(3)
            Case 5
                dsd3 = x(5) & y(3)
            Case 6
                dsd3 = x(6) & y(3)
            Case 7
                dsd3 = x(7) & y(3)
            Case 8
                dsd3 = x(8) & y(3)
            Case 9
                dsd3 = x(9) & y(3)
        End Select
        deel4totaal = dsd3 & letters & y(6)
        ' This is the same reference test as in omzet2: a billions total that is only the scale
        ' word is cleared unless the units digit was 1.
        If (deel4totaal = y(6)) And (dsd IsNot x(1)) Then
            deel4totaal = ""
        End If
        ' Puts back the leading space that omzet3 removed, so a millions total of "miljoen "
        ' follows the billions words as " miljoen ".
        If deel3totaal = "miljoen " Then
            deel3totaal = " miljoen "
        End If
        ' A billions total that is only the scale word loses its leading space, because it starts
        ' the line.
        If deel4totaal = y(6) Then
            deel4totaal = "miljard "
        End If
    End Sub

    ''' <summary>
    ''' Joins the totals from the largest scale to the smallest; + concatenates here because each
    ''' total holds a String. Only "miljoen" and "miljard" carry spaces, so "honderd" and "duizend"
    ''' attach directly, as in "vierhonderdzesenvijftigduizend zevenhonderdnegenentachtig".
    ''' </summary>
    Sub woordomzet()
        heelwoord = deel4totaal + deel3totaal + deel2totaal + deel1totaal
        ' When the joined text is only a scale word with its surrounding spaces, the spaces are
        ' dropped.
        If heelwoord = y(6) Then
            heelwoord = "miljard"
        End If
        If heelwoord = y(5) Then
            heelwoord = "miljoen"
        End If
    End Sub
End Module
