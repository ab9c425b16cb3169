' Translates a typed character code into the text an Arabic keyboard layout produces for it, using
' a table of module-level strings. The first call to AsciiToArabic fills the table through
' load_arabic_keyboard, which sets built-in defaults and then lets lines of a text file replace
' single entries. Later calls reuse that table without reading the file again. AsciiToArabic picks
' the entry with a Select Case on the code, returning a space for 32 and two null characters for
' codes with no entry.
Imports System.IO
Module Ascii2Arabic
    ''' <summary>
    ''' Each field holds the output text for one key: a to z answer lowercase codes 97 to 122 and ca
    ''' to cz answer uppercase codes 65 to 90, in the same order, so ca goes with 65 and cz with 90.
    ''' </summary>
    Dim a, b, c, d, e, f, g, h, i, j, k, l As String
    Dim m, n, o, p, q, r, s, t, u, v, w, x As String
    Dim y, z, ca, cb, cc, cd, ce, cf, cg, ch, ci, cj, ck As String
    Dim cl, cm, cn, co, cp, cq, cr, cs, ct, cu, cv, cw, cx, cy, cz As String
    ''' <summary>
    ''' Digit outputs: num0 answers code 48 and num1 to num9 answer 49 to 57, and key-file lines
    ''' "0=" to "9=" override them.
    ''' </summary>
    Dim num1, num2, num3, num4, num5, num6, num7, num8, num9, num0 As String
    ''' <summary>
    ''' Punctuation outputs, where the name does not always match the key: backslash is returned for
    ''' code 47 and set by "/=", forwerdslash for 92 and "\=", leftparenthesis and rightparenthesis
    ''' for 123 and 125 and set by "{=" and "}=", leftangled for 60 and "&lt;=", rightangled for 62
    ''' and "&gt;=".
    ''' </summary>
    Dim rhymes, tilde, exclmation, at, hash, dollor, percent, caret, ampersand, asterisk, braceleft, braceright, hyphen, plus, underscore As String
    Dim equal, leftparenthesis, rightparenthesis, forwerdslash, semicollon, apostrophe, leftangled, rightangled, backslash As String
    Dim questinmark, dotsign, comma, invertedcommas, collon, pipesign, squareright, squareleft As String
    ''' <summary>
    ''' Stays False until a load started by AsciiToArabic completes, and nothing in the module sets
    ''' it back, so lookups after that skip loading.
    ''' </summary>
    Dim ArabicKeyboardLoaded As Boolean
    ''' <summary>
    ''' Fills every output field in two passes, first hard-coded defaults and then overrides from a
    ''' key file when one exists, so any key the file leaves out keeps its default. Calling it again
    ''' resets all fields to defaults before reapplying the file.
    ''' </summary>
    Public Sub load_arabic_keyboard()
        ' Lowercase defaults are built from code points with ChrW; a joins two of them, so one key
        ' can emit more than one character.
        a = ChrW(1616) & ChrW(1588)
        b = "ۙ"
        c = ChrW(1572)
        d = ChrW(1610)
        e = ChrW(1579)
        f = ChrW(1576)
        g = ChrW(1604)
        h = ChrW(1575)
        i = ChrW(1607)
        j = ChrW(1578)
        k = ChrW(1606)
        l = ChrW(1605)

        ' Several defaults repeat a code point: d and n share 1610, x and cg share 1569, and i and
        ' cb share 1607. Such keys emit the same text until the key file gives them different
        ' values.
        m = ChrW(1577)
        n = ChrW(1610)
        o = ChrW(1582)
        p = ChrW(1581)
        q = ChrW(1590)
        r = ChrW(1602)
        s = ChrW(1587)
        t = ChrW(1601)
        u = ChrW(1593)
        v = ChrW(1585)
        w = ChrW(1589)
        x = ChrW(1569)
        y = ChrW(1594)
        z = ChrW(1584)
        ' Uppercase defaults mix code points from the lowercase range with several far lower ones
        ' such as 91, 93, 123 and 125, so some shifted keys yield non-Arabic symbols.
        ca = ChrW(1616)
        cb = ChrW(1607)
        cc = ChrW(123)
        cd = ChrW(91)
        ce = ChrW(1615)
        cf = ChrW(93)
        cg = ChrW(1569)
        ch = ChrW(1571)
        ci = ChrW(247)
        cj = ChrW(1600)
        ck = ChrW(1548)
        cl = ChrW(47)
        cm = ChrW(8217)
        cn = ChrW(1570)
        co = ChrW(215)
        cp = ChrW(1563)
        cq = ChrW(1614)
        cr = ChrW(1612)
        cs = ChrW(1613)
        ct = "ۙ"
        cu = ChrW(1644)
        cv = ChrW(125)
        cw = ChrW(1611)
        cx = ChrW(1618)
        cy = ChrW(1573)
        cz = ChrW(126)
        ' Digits default to ten consecutive code points with num0 lowest, so numK is ChrW(1776 +
        ' K); for example num7 is 1776 + 7 = 1783.
        num1 = ChrW(1777)
        num2 = ChrW(1778)
        num3 = ChrW(1779)
        num4 = ChrW(1780)
        num5 = ChrW(1781)
        num6 = ChrW(1782)
        num7 = ChrW(1783)
        num8 = ChrW(1784)
        num9 = ChrW(1785)
        num0 = ChrW(1776)

        ' Most punctuation defaults return the typed character itself, but leftparenthesis and
        ' rightparenthesis start as ">" and "<", so codes 123 and 125 yield those two symbols by
        ' default.
        rhymes = "`"
        tilde = "~"
        exclmation = "!"
        at = "@"
        hash = "#"
        dollor = "$"
        percent = "%"
        caret = "^"
        ampersand = "&"
        asterisk = "*"
        braceleft = "("
        braceright = ")"
        hyphen = "-"
        plus = "+"
        underscore = "_"
        equal = "="
        leftparenthesis = ">"
        rightparenthesis = "<"
        forwerdslash = "\" '<---1.escp-----------------------------------Please Note--\--------------------------------
        ' These punctuation keys default to code points from the letter range instead of their own
        ' symbol, so typing them gives layout text rather than the punctuation.
        semicollon = ChrW(1603)
        apostrophe = ChrW(1591)
        leftangled = ChrW(1608)
        rightangled = ChrW(1586)
        backslash = ChrW(1592)
        questinmark = ChrW(1567)
        dotsign = "."
        comma = ","
        invertedcommas = """"
        collon = ":"
        pipesign = "|"
        squareright = ChrW(1583)
        squareleft = ChrW(1580)
        ' The existence check and the read build their paths separately, one from keyboardspath
        ' and one from Application.StartupPath plus "\Keyboards\", so overrides apply only when
        ' both point at a readable file. ReadAllLines reads the whole file before any override
        ' runs, so a read failure leaves every field at its default.
        If File.Exists(keyboardspath & "Arabic_Manual.txt") Then
            ' Each line is read as a two-character key followed by its value. Lines that match no
            ' branch, blank ones included, are skipped, and a key given twice keeps the value from
            ' its later line.
            For Each line As String In File.ReadAllLines(Application.StartupPath + "\Keyboards\Arabic_Manual.txt")
                ' The comparison is case-sensitive, so "a=" and "A=" reach different fields. Each
                ' prefix in this chain is distinct, so at most one branch matches a line.
                If line.StartsWith("a=") Then
                    ' Mid is 1-based, so Mid(line, 3) drops the two-character prefix and keeps the
                    ' rest verbatim, spaces included. For example "q=xy" sets q to "xy", while a
                    ' bare "a=" sets a to an empty string and makes that key emit nothing.
                    line = Mid(line, 3)
                    a = line
                ElseIf line.StartsWith("b=") Then
                    line = Mid(line, 3)
                    b = line
                ElseIf line.StartsWith("c=") Then
                    line = Mid(line, 3)
                    c = line
                ElseIf line.StartsWith("d=") Then
                    line = Mid(line, 3)
                    d = line
                ElseIf line.StartsWith("e=") Then
                    line = Mid(line, 3)
                    e = line
                ElseIf line.StartsWith("f=") Then
                    line = Mid(line, 3)
                    f = line
                ElseIf line.StartsWith("g=") Then
                    line = Mid(line, 3)
                    g = line
                ElseIf line.StartsWith("h=") Then
                    line = Mid(line, 3)
                    h = line
                ElseIf line.StartsWith("i=") Then
                    line = Mid(line, 3)
                    i = line
                ElseIf line.StartsWith("j=") Then
                    line = Mid(line, 3)
                    j = line
                ElseIf line.StartsWith("k=") Then
                    line = Mid(line, 3)
                    k = line
                ElseIf line.StartsWith("l=") Then
                    line = Mid(line, 3)
                    l = line

                    '====================

                ElseIf line.StartsWith("m=") Then
                    line = Mid(line, 3)
                    m = line
                ElseIf line.StartsWith("n=") Then
                    line = Mid(line, 3)
                    n = line
                ElseIf line.StartsWith("o=") Then
                    line = Mid(line, 3)
                    o = line
                ElseIf line.StartsWith("p=") Then
                    line = Mid(line, 3)
                    p = line
                ElseIf line.StartsWith("q=") Then
                    line = Mid(line, 3)
                    q = line
                ElseIf line.StartsWith("r=") Then
                    line = Mid(line, 3)
                    r = line
                ElseIf line.StartsWith("s=") Then
                    line = Mid(line, 3)
                    s = line
                ElseIf line.StartsWith("t=") Then
                    line = Mid(line, 3)
                    t = line
                ElseIf line.StartsWith("u=") Then
                    line = Mid(line, 3)
                    u = line
                ElseIf line.StartsWith("v=") Then
                    line = Mid(line, 3)
                    v = line
                ElseIf line.StartsWith("w=") Then
                    line = Mid(line, 3)
                    w = line
                ElseIf line.StartsWith("x=") Then
                    line = Mid(line, 3)
                    x = line
                ElseIf line.StartsWith("y=") Then
                    line = Mid(line, 3)
                    y = line
                ElseIf line.StartsWith("z=") Then
                    line = Mid(line, 3)
                    z = line
                    '================

                ElseIf line.StartsWith("A=") Then
                    line = Mid(line, 3)
                    ca = line
                ElseIf line.StartsWith("B=") Then
                    line = Mid(line, 3)
                    cb = line
                ElseIf line.StartsWith("C=") Then
                    line = Mid(line, 3)
                    cc = line
                ElseIf line.StartsWith("D=") Then
                    line = Mid(line, 3)
                    cd = line
                ElseIf line.StartsWith("E=") Then
                    line = Mid(line, 3)
                    ce = line
                ElseIf line.StartsWith("F=") Then
                    line = Mid(line, 3)
                    cf = line
                ElseIf line.StartsWith("G=") Then
                    line = Mid(line, 3)
                    cg = line
                ElseIf line.StartsWith("H=") Then
                    line = Mid(line, 3)
                    ch = line
                ElseIf line.StartsWith("I=") Then
                    line = Mid(line, 3)
                    ci = line
                ElseIf line.StartsWith("J=") Then
                    line = Mid(line, 3)
                    cj = line
                ElseIf line.StartsWith("K=") Then
                    line = Mid(line, 3)
                    ck = line
                ElseIf line.StartsWith("L=") Then
                    line = Mid(line, 3)
                    cl = line

                    '=================================
                ElseIf line.StartsWith("M=") Then
                    line = Mid(line, 3)
                    cm = line
                ElseIf line.StartsWith("N=") Then
                    line = Mid(line, 3)
                    cn = line
                ElseIf line.StartsWith("O=") Then
                    line = Mid(line, 3)
                    co = line
                ElseIf line.StartsWith("P=") Then
                    line = Mid(line, 3)
                    cp = line
                ElseIf line.StartsWith("Q=") Then
                    line = Mid(line, 3)
                    cq = line
                ElseIf line.StartsWith("R=") Then
                    line = Mid(line, 3)
                    cr = line
                ElseIf line.StartsWith("S=") Then
                    line = Mid(line, 3)
                    cs = line
                ElseIf line.StartsWith("T=") Then
                    line = Mid(line, 3)
                    ct = line
                ElseIf line.StartsWith("U=") Then
                    line = Mid(line, 3)
                    cu = line
                ElseIf line.StartsWith("V=") Then
                    line = Mid(line, 3)
                    cv = line
                ElseIf line.StartsWith("W=") Then
                    line = Mid(line, 3)
                    cw = line
                ElseIf line.StartsWith("X=") Then
                    line = Mid(line, 3)
                    cx = line
                ElseIf line.StartsWith("Y=") Then
                    line = Mid(line, 3)
                    cy = line
                ElseIf line.StartsWith("Z=") Then
                    line = Mid(line, 3)
                    cz = line

                    '==================numbers=======================
                ElseIf line.StartsWith("0=") Then
                    line = Mid(line, 3)
                    num0 = line
                ElseIf line.StartsWith("1=") Then
                    line = Mid(line, 3)
                    num1 = line
                ElseIf line.StartsWith("2=") Then
                    line = Mid(line, 3)
                    num2 = line
                ElseIf line.StartsWith("3=") Then
                    line = Mid(line, 3)
                    num3 = line
                ElseIf line.StartsWith("4=") Then
                    line = Mid(line, 3)
                    num4 = line
                ElseIf line.StartsWith("5=") Then
                    line = Mid(line, 3)
                    num5 = line
                ElseIf line.StartsWith("6=") Then
                    line = Mid(line, 3)
                    num6 = line
                ElseIf line.StartsWith("7=") Then
                    line = Mid(line, 3)
                    num7 = line
                ElseIf line.StartsWith("8=") Then
                    line = Mid(line, 3)
                    num8 = line
                ElseIf line.StartsWith("9=") Then
                    line = Mid(line, 3)
                    num9 = line

                    '====================================

                ElseIf line.StartsWith("`=") Then
                    line = Mid(line, 3)
                    rhymes = line
                ElseIf line.StartsWith("~=") Then
                    line = Mid(line, 3)
                    tilde = line
                ElseIf line.StartsWith("!=") Then
                    line = Mid(line, 3)
                    exclmation = line

                    '================

                ElseIf line.StartsWith("@=") Then
                    line = Mid(line, 3)
                    at = line
                ElseIf line.StartsWith("#=") Then
                    line = Mid(line, 3)
                    hash = line
                ElseIf line.StartsWith("$=") Then
                    line = Mid(line, 3)
                    dollor = line
                ElseIf line.StartsWith("%=") Then
                    line = Mid(line, 3)
                    percent = line
                ElseIf line.StartsWith("^=") Then
                    line = Mid(line, 3)
                    caret = line
                ElseIf line.StartsWith("&=") Then
                    line = Mid(line, 3)
                    ampersand = line

                    '============

                ElseIf line.StartsWith("*=") Then
                    line = Mid(line, 3)
                    asterisk = line
                ElseIf line.StartsWith("(=") Then
                    line = Mid(line, 3)
                    braceleft = line
                ElseIf line.StartsWith(")=") Then
                    line = Mid(line, 3)
                    braceright = line
                ElseIf line.StartsWith("-=") Then
                    line = Mid(line, 3)
                    hyphen = line
                ElseIf line.StartsWith("==") Then
                    line = Mid(line, 3)
                    equal = line
                ElseIf line.StartsWith("_=") Then
                    line = Mid(line, 3)
                    underscore = line
                ElseIf line.StartsWith("+=") Then
                    line = Mid(line, 3)
                    plus = line

                    '===================

                ElseIf line.StartsWith("[=") Then
                    line = Mid(line, 3)
                    squareleft = line
                ElseIf line.StartsWith("]=") Then
                    line = Mid(line, 3)
                    squareright = line

                ElseIf line.StartsWith("\=") Then
                    line = Mid(line, 3)
                    forwerdslash = line
                ElseIf line.StartsWith(";=") Then
                    line = Mid(line, 3)
                    semicollon = line
                ElseIf line.StartsWith("'=") Then
                    line = Mid(line, 3)
                    apostrophe = line
                ElseIf line.StartsWith(",=") Then
                    line = Mid(line, 3)
                    comma = line
                ElseIf line.StartsWith(".=") Then
                    line = Mid(line, 3)
                    dotsign = line
                ElseIf line.StartsWith("/=") Then
                    line = Mid(line, 3)
                    backslash = line

                    '=================

                ElseIf line.StartsWith("?=") Then
                    line = Mid(line, 3)
                    questinmark = line
                ElseIf line.StartsWith(">=") Then
                    line = Mid(line, 3)
                    rightangled = line
                ElseIf line.StartsWith("<=") Then
                    line = Mid(line, 3)
                    leftangled = line
                ElseIf line.StartsWith("""=") Then
                    line = Mid(line, 3)
                    invertedcommas = line
                ElseIf line.StartsWith(":=") Then
                    line = Mid(line, 3)
                    collon = line

                    '================
                ElseIf line.StartsWith("|=") Then
                    line = Mid(line, 3)
                    pipesign = line
                ElseIf line.StartsWith("}=") Then
                    line = Mid(line, 3)
                    rightparenthesis = line
                ElseIf line.StartsWith("{=") Then
                    line = Mid(line, 3)
                    leftparenthesis = line
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the table entry for character code Number, loading the table on first use. The
    ''' result goes back by assigning to the function name inside each Case.
    ''' </summary>
    Public Function AsciiToArabic(ByVal Number As Integer) As String

        ' Loading runs outside the Try, so a failure while reading the key file reaches the caller
        ' unwrapped and leaves the flag False, and the next call tries the whole load again.
        If ArabicKeyboardLoaded = False Then
            load_arabic_keyboard()
            ArabicKeyboardLoaded = True
        End If

        Try
            ' The selector and every Case both subtract 32, so matching is the same as comparing
            ' Number with the raw code. For example, Number 97 gives 65, which equals 97 - 32 and
            ' returns a. No code appears in two cases, so their order does not change the result.
            Select Case Number - 32
                Case 63 - 32
                    AsciiToArabic = questinmark
                Case 65 - 32
                    AsciiToArabic = ca
                Case 66 - 32
                    AsciiToArabic = cb
                Case 67 - 32
                    AsciiToArabic = cc
                Case 68 - 32
                    AsciiToArabic = cd
                Case 69 - 32
                    AsciiToArabic = ce
                Case 70 - 32
                    AsciiToArabic = cf
                Case 71 - 32
                    AsciiToArabic = cg
                Case 72 - 32
                    AsciiToArabic = ch
                Case 73 - 32
                    AsciiToArabic = ci
                Case 74 - 32
                    AsciiToArabic = cj
                Case 75 - 32
                    AsciiToArabic = ck
                Case 76 - 32
                    AsciiToArabic = cl
                Case 77 - 32
                    AsciiToArabic = cm
                Case 78 - 32
                    AsciiToArabic = cn
                Case 79 - 32
                    AsciiToArabic = co
                Case 80 - 32
                    AsciiToArabic = cp
                Case 81 - 32
                    AsciiToArabic = cq
                Case 82 - 32
                    AsciiToArabic = cr
                Case 83 - 32
                    AsciiToArabic = cs
                Case 84 - 32
                    AsciiToArabic = ct
                Case 85 - 32
                    AsciiToArabic = cu
                Case 86 - 32
                    AsciiToArabic = cv
                Case 87 - 32
                    AsciiToArabic = cw
                Case 88 - 32
                    AsciiToArabic = cx
                Case 89 - 32
                    AsciiToArabic = cy
                Case 90 - 32
                    AsciiToArabic = cz
                ' Code 96 and code 126 further down return rhymes and tilde, which default to
                ' their own characters and can be overridden by "`=" and "~=".
                Case 96 - 32
                    AsciiToArabic = rhymes
                Case 97 - 32
                    AsciiToArabic = a
                Case 98 - 32
                    AsciiToArabic = b
                Case 99 - 32
                    AsciiToArabic = c
                Case 100 - 32
                    AsciiToArabic = d
                Case 101 - 32
                    AsciiToArabic = e
                Case 102 - 32
                    AsciiToArabic = f
                Case 103 - 32
                    AsciiToArabic = g
                Case 104 - 32
                    AsciiToArabic = h
                Case 105 - 32
                    AsciiToArabic = i
                Case 106 - 32
                    AsciiToArabic = j
                Case 107 - 32
                    AsciiToArabic = k
                Case 108 - 32
                    AsciiToArabic = l
                Case 109 - 32
                    AsciiToArabic = m
                Case 110 - 32
                    AsciiToArabic = n
                Case 111 - 32
                    AsciiToArabic = o
                Case 112 - 32
                    AsciiToArabic = p
                Case 113 - 32
                    AsciiToArabic = q
                Case 114 - 32
                    AsciiToArabic = r
                Case 115 - 32
                    AsciiToArabic = s
                Case 116 - 32
                    AsciiToArabic = t
                Case 117 - 32
                    AsciiToArabic = u
                Case 118 - 32
                    AsciiToArabic = v
                Case 119 - 32
                    AsciiToArabic = w
                Case 120 - 32
                    AsciiToArabic = x
                Case 121 - 32
                    AsciiToArabic = y
                Case 122 - 32
                    AsciiToArabic = z
                Case 124 - 32
                    AsciiToArabic = pipesign
                Case 126 - 32
                    AsciiToArabic = tilde

                    '========================numbers first line============

                Case 59 - 32
                    AsciiToArabic = semicollon
                Case 48 - 32
                    AsciiToArabic = num0
                Case 49 - 32
                    AsciiToArabic = num1
                Case 50 - 32
                    AsciiToArabic = num2
                Case 51 - 32
                    AsciiToArabic = num3
                Case 52 - 32
                    AsciiToArabic = num4
                Case 53 - 32
                    AsciiToArabic = num5
                Case 54 - 32
                    AsciiToArabic = num6
                Case 55 - 32
                    AsciiToArabic = num7
                Case 56 - 32
                    AsciiToArabic = num8
                Case 57 - 32
                    AsciiToArabic = num9
                Case 44 - 32
                    AsciiToArabic = comma
                Case 46 - 32
                    AsciiToArabic = dotsign
                Case 58 - 32
                    AsciiToArabic = collon
                Case 34 - 32
                    AsciiToArabic = invertedcommas

                Case 39 - 32
                    AsciiToArabic = apostrophe
                Case 47 - 32
                    AsciiToArabic = backslash
                Case 60 - 32
                    AsciiToArabic = leftangled
                Case 62 - 32
                    AsciiToArabic = rightangled
                Case 92 - 32
                    AsciiToArabic = forwerdslash
                Case 91 - 32
                    AsciiToArabic = squareleft
                Case 93 - 32
                    AsciiToArabic = squareright
                Case 123 - 32
                    AsciiToArabic = leftparenthesis
                Case 125 - 32
                    AsciiToArabic = rightparenthesis
                ' Code 166 is the only case outside 32 to 126, and it returns a fixed literal
                ' rather than a table field, so no key-file line can change it.
                Case 166 - 32
                    AsciiToArabic = "¦"
                Case 33 - 32
                    AsciiToArabic = exclmation
                Case 64 - 32
                    AsciiToArabic = at
                Case 35 - 32
                    AsciiToArabic = hash
                Case 36 - 32
                    AsciiToArabic = dollor
                Case 37 - 32
                    AsciiToArabic = percent
                Case 94 - 32
                    AsciiToArabic = caret
                Case 38 - 32
                    AsciiToArabic = ampersand
                Case 42 - 32
                    AsciiToArabic = asterisk
                Case 40 - 32
                    AsciiToArabic = braceleft
                Case 41 - 32
                    AsciiToArabic = braceright
                Case 95 - 32
                    AsciiToArabic = underscore
                Case 43 - 32
                    AsciiToArabic = plus
                Case 45 - 32
                    AsciiToArabic = hyphen
                Case 61 - 32
                    AsciiToArabic = equal
                ' A space maps to itself through a literal with no table field. No branch in
                ' load_arabic_keyboard handles a key starting with a space, so the file cannot
                ' remap it.
                Case 32 - 32
                    AsciiToArabic = Chr(32)
                ' Every other code returns two null characters, a string of length 2 rather than
                ' Nothing or an empty string. This covers values below 32, 127, and anything above
                ' 126 except 166; Number 200, for example, gives 168, which matches no case.
                Case Else
                    AsciiToArabic = ChrW(0) & ChrW(0)
            End Select
        Catch ex As Exception
            ' Any exception raised inside the Select is rethrown as a new Exception whose message
            ' is "AsciiToArabic" and whose InnerException is the original.
            Throw New Exception("AsciiToArabic", ex)
        Finally
        End Try

    End Function

End Module
