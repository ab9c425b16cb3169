''' <summary>
''' Turns a character code from a Latin keyboard into the Sindhi text to insert, using a table of
''' per-key strings held in module-level fields. load_Sindhi_keyboard gives every field a built-in
''' default. If a manual layout file exists, it then overwrites any field whose key appears there as
''' a "key=value" line. AsciiToSindhi loads that table on its first call, guarded by
''' SindhiKeyboardLoaded, and then maps the code to one field through a single Select Case. Both
''' methods share the fields, and only loading writes them, so a reload replaces the whole table in
''' place.
''' </summary>
Module Ascii2Sindhi
    ''' <summary>
    ''' Outputs for the unshifted letter keys: each field is named after its key, so a is returned
    ''' for code 97 ('a') and z for code 122 ('z').
    ''' </summary>
    Private a, b, c, d, e, f, g, h, i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x, y, z As String
    ''' <summary>
    ''' Outputs for the shifted letter keys: the c prefix marks the uppercase letter, so ca is
    ''' returned for 'A' (65) and is set from an "A=" line, and cz pairs with 'Z' (90).
    ''' </summary>
    Private ca, cb, cc, cd, ce, cf, cg, ch, ci, cj, ck, cl, cm, cn, co, cp, cq, cr, cs, ct, cu, cv, cw, cx, cy, cz As String
    ''' <summary>
    ''' num0 to num9 serve codes 48 to 57. rhymes is the output for the backtick key (96) and is set
    ''' from a "`=" line.
    ''' </summary>
    Private num1, num2, num3, num4, num5, num6, num7, num8, num9, num0, rhymes As String
    ''' <summary>
    ''' These names describe their keys only loosely, so go by the Select Case: forwerdslash is
    ''' returned for '\' (92), braceleft for '(' (40), and leftparenthesis for '{' (123).
    ''' </summary>
    Private tilde, exclmation, at, hash, dollor, percent, caret, ampersand, asterisk, braceleft, braceright, hyphen, plus, underscore, equal, leftparenthesis, rightparenthesis, forwerdslash As String
    ''' <summary>
    ''' Likewise, backslash serves '/' (47), leftangled serves '&lt;' (60), rightangled serves
    ''' '&gt;' (62), questinmark serves '?' (63), and dotsign serves '.' (46).
    ''' </summary>
    Private semicollon, apostrophe, leftangled, rightangled, backslash, questinmark, dotsign, comma, invertedcommas, collon, pipesign As String
    ''' <summary>
    ''' squareleft serves '[' (91) and squareright serves ']' (93). Both are set from "[=" and "]="
    ''' lines.
    ''' </summary>
    Private squareright, squareleft As String
    ''' <summary>
    ''' Only AsciiToSindhi sets this, after a load completes. load_Sindhi_keyboard never touches it,
    ''' so calling the loader directly rebuilds the table but leaves the flag as it was.
    ''' </summary>
    Private SindhiKeyboardLoaded As Boolean
    ''' <summary>
    ''' Rebuilds the whole table in two passes: every field first gets its hard-coded default, then
    ''' an optional text file overrides single entries. Defaults are reassigned on each call, so an
    ''' entry dropped from the file goes back to its default on the next load instead of keeping an
    ''' old override. Nothing is returned; the result lives only in the module fields that
    ''' AsciiToSindhi reads.
    ''' </summary>
    Public Sub load_Sindhi_keyboard()
        ' Default unshifted letters. Some keys share an output: p here and cb below get the same
        ' letter, as do hash and comma later. So the table cannot be inverted back to a unique
        ' key.
        a = "ا"
        b = "ب"
        c = "ط"
        d = "د"
        e = "ي"
        f = "ف"
        g = "گ"
        h = "ه"
        i = "ڳ"
        j = "ج"
        k = "ڪ"
        l = "ل"
        m = "م"
        n = "ن"
        o = "و"
        p = "ٻ"
        q = "ق"
        r = "ر"
        s = "س"
        t = "ت"
        u = "ع"
        v = "ڀ"
        w = "ص"
        x = "خ"
        y = "ٿ"
        z = "ز"

        ' Default shifted letters. Several of these are combining marks, which attach to the
        ' character before them instead of standing alone.
        ca = "آ"
        cb = "ٻ"
        cc = "ظ"
        cd = "ڊ"
        ce = "ِ"
        cf = "ة"
        cg = "ٔ"
        ch = "ح"
        ci = "ھ"
        cj = "ہ"
        ck = ""
        cl = ""
        cm = "۾"
        cn = "ڻ"
        co = "ُ"
        cp = "ڦ"
        cq = "َ"
        cr = "ڙ"
        cs = "ش"
        ct = "ٽ"
        cu = "غ"
        cv = "ٍ"
        cw = "ض"
        cx = "ّ"
        cy = "ث"
        cz = "ذ"

        ' The digit keys default to the Arabic-script digit forms, not the ASCII digits.
        num1 = "۱"
        num2 = "۲"
        num3 = "۳"
        num4 = "۴"
        num5 = "۵"
        num6 = "۶"
        num7 = "۷"
        num8 = "۸"
        num9 = "۹"
        num0 = "۰"

        ' The backtick key gets its own default here; the shifted number-row keys follow.
        rhymes = "۽"

        ' Default shifted number-row symbols. Several of these keys give Sindhi letters rather
        ' than punctuation, such as percent, caret, ampersand and asterisk.
        tilde = "ٍ"
        exclmation = "!"
        at = "ء"
        hash = "،"
        dollor = "ٰ"
        percent = "ڏ"
        caret = "ڌ"
        ampersand = "ڇ"
        asterisk = "چ"
        braceleft = "("
        braceright = ")"
        hyphen = "-"
        plus = "ک"
        underscore = "ّ"
        equal = "ڱ"
        leftparenthesis = "{"
        rightparenthesis = "}"
        forwerdslash = "\"

        ' Remaining punctuation defaults. Some keep the key's own ASCII character (semicollon,
        ' apostrophe, collon, pipesign, the brackets), so those keys pass through unchanged unless
        ' the file overrides them.
        semicollon = ";"
        apostrophe = "'"
        leftangled = "۔"
        rightangled = "؟"
        backslash = "ؤ"
        questinmark = "ڄ"
        dotsign = "؟"
        comma = "،"
        invertedcommas = """"
        collon = ":"
        pipesign = "|"
        squareright = "]"
        squareleft = "["

        ' Overrides are applied only when this file is found. Otherwise every key keeps the
        ' default set above.
        If IO.File.Exists(keyboardspath & "Sindhi_Manual.txt") Then
            ' Lines are read whole, with no trimming, so trailing spaces become part of the value
            ' and a line with leading spaces matches no key. Lines that match no prefix, such as
            ' blank lines or unknown keys, are skipped silently. When a key appears twice, the
            ' later line overwrites the earlier one, so the last one wins.
            For Each av As String In IO.File.ReadAllLines(Application.StartupPath & "\Keyboards\Sindhi_Manual.txt")
                ' The value is whatever is left after "key=", which may be several characters or
                ' nothing. For example, "a=ab" makes code 97 return "ab". StartsWith compares
                ' case-sensitively here, which is what keeps "a=" (field a) apart from "A=" (field
                ' ca).
                If av.StartsWith("a=") = True Then
                    av = Replace(av, "a=", "")
                    a = av
                ElseIf av.StartsWith("b=") = True Then
                    av = Replace(av, "b=", "")
                    b = av
                ElseIf av.StartsWith("c=") = True Then
                    av = Replace(av, "c=", "")
                    c = av
                ElseIf av.StartsWith("d=") = True Then
                    av = Replace(av, "d=", "")
                    d = av
                ElseIf av.StartsWith("e=") = True Then
                    av = Replace(av, "e=", "")
                    e = av
                ElseIf av.StartsWith("f=") = True Then
                    av = Replace(av, "f=", "")
                    f = av
                ElseIf av.StartsWith("g=") = True Then
                    av = Replace(av, "g=", "")
                    g = av
                ElseIf av.StartsWith("h=") = True Then
                    av = Replace(av, "h=", "")
                    h = av
                ElseIf av.StartsWith("i=") = True Then
                    av = Replace(av, "i=", "")
                    i = av
                ElseIf av.StartsWith("j=") = True Then
                    av = Replace(av, "j=", "")
                    j = av
                ElseIf av.StartsWith("k=") = True Then
                    av = Replace(av, "k=", "")
                    k = av
                ElseIf av.StartsWith("l=") = True Then
                    av = Replace(av, "l=", "")
                    l = av
                ElseIf av.StartsWith("m=") = True Then
                    av = Replace(av, "m=", "")
                    m = av
                ElseIf av.StartsWith("n=") = True Then
                    av = Replace(av, "n=", "")
                    n = av
                ElseIf av.StartsWith("o=") = True Then
                    av = Replace(av, "o=", "")
                    o = av
                ElseIf av.StartsWith("p=") = True Then
                    av = Replace(av, "p=", "")
                    p = av
                ElseIf av.StartsWith("q=") = True Then
                    av = Replace(av, "q=", "")
                    q = av
                ElseIf av.StartsWith("r=") = True Then
                    av = Replace(av, "r=", "")
                    r = av
                ElseIf av.StartsWith("s=") = True Then
                    av = Replace(av, "s=", "")
                    s = av
                ElseIf av.StartsWith("t=") = True Then
                    av = Replace(av, "t=", "")
                    t = av
                ElseIf av.StartsWith("u=") = True Then
                    av = Replace(av, "u=", "")
                    u = av
                ElseIf av.StartsWith("v=") = True Then
                    av = Replace(av, "v=", "")
                    v = av
                ElseIf av.StartsWith("w=") = True Then
                    av = Replace(av, "w=", "")
                    w = av
                ElseIf av.StartsWith("x=") = True Then
                    av = Replace(av, "x=", "")
                    x = av
                ElseIf av.StartsWith("y=") = True Then
                    av = Replace(av, "y=", "")
                    y = av
                ElseIf av.StartsWith("z=") = True Then
                    av = Replace(av, "z=", "")
                    z = av
                ElseIf av.StartsWith("A=") = True Then
                    av = Replace(av, "A=", "")
                    ca = av
                ElseIf av.StartsWith("B=") = True Then
                    av = Replace(av, "B=", "")
                    cb = av
                ElseIf av.StartsWith("C=") = True Then
                    av = Replace(av, "C=", "")
                    cc = av
                ElseIf av.StartsWith("D=") = True Then
                    av = Replace(av, "D=", "")
                    cd = av
                ElseIf av.StartsWith("E=") = True Then
                    av = Replace(av, "E=", "")
                    ce = av
                ElseIf av.StartsWith("F=") = True Then
                    av = Replace(av, "F=", "")
                    cf = av
                ElseIf av.StartsWith("G=") = True Then
                    av = Replace(av, "G=", "")
                    cg = av
                ElseIf av.StartsWith("H=") = True Then
                    av = Replace(av, "H=", "")
                    ch = av
                ElseIf av.StartsWith("I=") = True Then
                    av = Replace(av, "I=", "")
                    ci = av
                ElseIf av.StartsWith("J=") = True Then
                    av = Replace(av, "J=", "")
                    cj = av
                ElseIf av.StartsWith("K=") = True Then
                    av = Replace(av, "K=", "")
                    ck = av
                ElseIf av.StartsWith("L=") = True Then
                    av = Replace(av, "L=", "")
                    cl = av
                ElseIf av.StartsWith("M=") = True Then
                    av = Replace(av, "M=", "")
                    cm = av
                ElseIf av.StartsWith("N=") = True Then
                    av = Replace(av, "N=", "")
                    cn = av
                ElseIf av.StartsWith("O=") = True Then
                    av = Replace(av, "O=", "")
                    co = av
                ElseIf av.StartsWith("P=") = True Then
                    av = Replace(av, "P=", "")
                    cp = av
                ElseIf av.StartsWith("Q=") = True Then
                    av = Replace(av, "Q=", "")
                    cq = av
                ElseIf av.StartsWith("R=") = True Then
                    av = Replace(av, "R=", "")
                    cr = av
                ElseIf av.StartsWith("S=") = True Then
                    av = Replace(av, "S=", "")
                    cs = av
                ElseIf av.StartsWith("T=") = True Then
                    av = Replace(av, "T=", "")
                    ct = av
                ElseIf av.StartsWith("U=") = True Then
                    av = Replace(av, "U=", "")
                    cu = av
                ElseIf av.StartsWith("V=") = True Then
                    av = Replace(av, "V=", "")
                    cv = av
                ElseIf av.StartsWith("W=") = True Then
                    av = Replace(av, "W=", "")
                    cw = av
                ElseIf av.StartsWith("X=") = True Then
                    av = Replace(av, "X=", "")
                    cx = av
                ElseIf av.StartsWith("Y=") = True Then
                    av = Replace(av, "Y=", "")
                    cy = av
                ElseIf av.StartsWith("Z=") = True Then
                    av = Replace(av, "Z=", "")
                    cz = av
                ElseIf av.StartsWith("0=") = True Then
                    av = Replace(av, "0=", "")
                    num0 = av
                ElseIf av.StartsWith("1=") = True Then
                    av = Replace(av, "1=", "")
                    num1 = av
                ElseIf av.StartsWith("2=") = True Then
                    av = Replace(av, "2=", "")
                    num2 = av
                ElseIf av.StartsWith("3=") = True Then
                    av = Replace(av, "3=", "")
                    num3 = av
                ElseIf av.StartsWith("4=") = True Then
                    av = Replace(av, "4=", "")
                    num4 = av
                ElseIf av.StartsWith("5=") = True Then
                    av = Replace(av, "5=", "")
                    num5 = av
                ElseIf av.StartsWith("6=") = True Then
                    av = Replace(av, "6=", "")
                    num6 = av
                ElseIf av.StartsWith("7=") = True Then
                    av = Replace(av, "7=", "")
                    num7 = av
                ElseIf av.StartsWith("8=") = True Then
                    av = Replace(av, "8=", "")
                    num8 = av
                ElseIf av.StartsWith("9=") = True Then
                    av = Replace(av, "9=", "")
                    num9 = av
                ElseIf av.StartsWith("`=") = True Then
                    av = Replace(av, "`=", "")
                    rhymes = av
                ElseIf av.StartsWith("~=") = True Then
                    av = Replace(av, "~=", "")
                    tilde = av
                ElseIf av.StartsWith("!=") = True Then
                    av = Replace(av, "!=", "")
                    exclmation = av
                ElseIf av.StartsWith("@=") = True Then
                    av = Replace(av, "@=", "")
                    at = av
                ElseIf av.StartsWith("#=") = True Then
                    av = Replace(av, "#=", "")
                    hash = av
                ElseIf av.StartsWith("$=") = True Then
                    av = Replace(av, "$=", "")
                    dollor = av
                ElseIf av.StartsWith("%=") = True Then
                    av = Replace(av, "%=", "")
                    percent = av
                ElseIf av.StartsWith("^=") = True Then
                    av = Replace(av, "^=", "")
                    caret = av
                ElseIf av.StartsWith("&=") = True Then
                    av = Replace(av, "&=", "")
                    ampersand = av
                ElseIf av.StartsWith("*=") = True Then
                    av = Replace(av, "*=", "")
                    asterisk = av
                ElseIf av.StartsWith("(=") = True Then
                    av = Replace(av, "(=", "")
                    braceleft = av
                ElseIf av.StartsWith(")=") = True Then
                    av = Replace(av, ")=", "")
                    braceright = av
                ElseIf av.StartsWith("-=") = True Then
                    av = Replace(av, "-=", "")
                    hyphen = av
                ElseIf av.StartsWith("==") = True Then
                    av = Replace(av, "==", "")
                    equal = av
                ElseIf av.StartsWith("_=") = True Then
                    av = Replace(av, "_=", "")
                    underscore = av
                ElseIf av.StartsWith("+=") = True Then
                    av = Replace(av, "+=", "")
                    plus = av
                ElseIf av.StartsWith("[=") = True Then
                    av = Replace(av, "[=", "")
                    squareleft = av
                ElseIf av.StartsWith("]=") = True Then
                    av = Replace(av, "]=", "")
                    squareright = av
                ElseIf av.StartsWith("\=") = True Then
                    av = Replace(av, "\=", "")
                    forwerdslash = av
                ElseIf av.StartsWith(";=") = True Then
                    av = Replace(av, ";=", "")
                    semicollon = av
                ElseIf av.StartsWith("'=") = True Then
                    av = Replace(av, "'=", "")
                    apostrophe = av
                ElseIf av.StartsWith(",=") = True Then
                    av = Replace(av, ",=", "")
                    comma = av
                ElseIf av.StartsWith(".=") = True Then
                    av = Replace(av, ".=", "")
                    dotsign = av
                ElseIf av.StartsWith("/=") = True Then
                    av = Replace(av, "/=", "")
                    backslash = av
                ElseIf av.StartsWith("?=") = True Then
                    av = Replace(av, "?=", "")
                    questinmark = av
                ElseIf av.StartsWith(">=") = True Then
                    av = Replace(av, ">=", "")
                    rightangled = av
                ElseIf av.StartsWith("<=") = True Then
                    av = Replace(av, "<=", "")
                    leftangled = av
                ElseIf av.StartsWith("""=") = True Then
                    ' The key here is a double quote; it is written doubled inside the literal. It
                    ' fills invertedcommas, which answers code 34.
                    av = Replace(av, """=", "")
                    invertedcommas = av
                ElseIf av.StartsWith(":=") = True Then
                    av = Replace(av, ":=", "")
                    collon = av
                ElseIf av.StartsWith("|=") = True Then
                    av = Replace(av, "|=", "")
                    pipesign = av
                ElseIf av.StartsWith("}=") = True Then
                    av = Replace(av, "}=", "")
                    rightparenthesis = av
                ElseIf av.StartsWith("{=") = True Then
                    av = Replace(av, "{=", "")
                    leftparenthesis = av
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Returns the configured output for one character code, loading the table first if needed. For
    ''' example, 65 ('A') returns ca, which is its default unless the file has an "A=" line. Codes
    ''' with no case fall to Case Else. These include control codes, 127, negative values and most
    ''' codes above 126.
    ''' </summary>
    Public Function AsciiToSindhi(ByVal Number As Integer) As String
        ' The flag is set only after loading returns. If loading throws, for example because the
        ' file cannot be read, the flag stays False and the next call tries again. That exception
        ' is raised outside the Try, so it reaches the caller without being wrapped.
        If SindhiKeyboardLoaded = False Then
            load_Sindhi_keyboard()
            SindhiKeyboardLoaded = True
        End If
        ' Any exception from the lookup is re-raised with the method name as its message and the
        ' original as its inner exception.
        Try
            ' Each value appears in only one case, so the order of cases has no effect. 65 to 90
            ' are the uppercase letters and 97 to 122 the lowercase letters; digits and
            ' punctuation follow in no particular order.
            Select Case Number
                Case 63
                    Return questinmark
                Case 65
                    Return ca
                Case 66
                    Return cb
                Case 67
                    Return cc
                Case 68
                    Return cd
                Case 69
                    Return ce
                Case 70
                    Return cf
                Case 71
                    Return cg
                Case 72
                    Return ch
                Case 73
                    Return ci
                Case 74
                    Return cj
                Case 75
                    Return ck
                Case 76
                    Return cl
                Case 77
                    Return cm
                Case 78
                    Return cn
                Case 79
                    Return co
                Case 80
                    Return cp
                Case 81
                    Return cq
                Case 82
                    Return cr
                Case 83
                    Return cs
                Case 84
                    Return ct
                Case 85
                    Return cu
                Case 86
                    Return cv
                Case 87
                    Return cw
                Case 88
                    Return cx
                Case 89
                    Return cy
                Case 90
                    Return cz

                ' Code 96 is the backtick key, whose output is configured by a "`=" line.
                Case 96
                    Return rhymes


                Case 97
                    Return a
                Case 98
                    Return b
                Case 99
                    Return c
                Case 100
                    Return d
                Case 101
                    Return e
                Case 102
                    Return f
                Case 103
                    Return g
                Case 104
                    Return h
                Case 105
                    Return i
                Case 106
                    Return j
                Case 107
                    Return k
                Case 108
                    Return l
                Case 109
                    Return m
                Case 110
                    Return n
                Case 111
                    Return o
                Case 112
                    Return p
                Case 113
                    Return q
                Case 114
                    Return r
                Case 115
                    Return s
                Case 116
                    Return t
                Case 117
                    Return u
                Case 118
                    Return v
                Case 119
                    Return w
                Case 120
                    Return x
                Case 121
                    Return y
                Case 122
                    Return z
                ' 124 ('|') and 126 ('~') sit just past the lowercase block, and their fields come
                ' from the "|=" and "~=" lines.
                Case 124
                    Return pipesign
                Case 126
                    Return tilde
                Case 59
                    Return semicollon
                Case 48
                    Return num0
                Case 49
                    Return num1
                Case 50
                    Return num2
                Case 51
                    Return num3
                Case 52
                    Return num4
                Case 53
                    Return num5
                Case 54
                    Return num6
                Case 55
                    Return num7
                Case 56
                    Return num8
                Case 57
                    Return num9
                Case 44
                    Return comma
                Case 46
                    Return dotsign
                Case 58
                    Return collon

                Case 34
                    Return invertedcommas
                Case 39
                    Return apostrophe
                Case 47
                    Return backslash
                Case 60
                    Return leftangled
                Case 62
                    Return rightangled
                Case 92
                    Return forwerdslash
                Case 91
                    Return squareleft
                Case 93
                    Return squareright
                Case 123
                    Return leftparenthesis
                Case 125
                    Return rightparenthesis
                ' 166 is beyond ASCII. It returns a fixed literal rather than a field, so the
                ' layout file cannot remap it.
                Case 166
                    Return "¦"
                Case 33
                    Return exclmation
                Case 64
                    Return at
                Case 35
                    Return hash
                Case 36
                    Return dollor
                Case 37
                    Return percent
                Case 94
                    Return caret
                Case 38
                    Return ampersand
                Case 42
                    Return asterisk
                Case 40
                    Return braceleft
                Case 41
                    Return braceright
                Case 95
                    Return underscore
                Case 43
                    Return plus
                Case 45
                    Return hyphen
                Case 61
                    Return equal
                ' Space always maps to a single space; the file has no key for it.
                Case 32
                    Return " "
                ' An unmapped code returns two null characters rather than an empty string. This
                ' lets a caller tell "no mapping" apart from a key the file set to nothing.
                Case Else
                    Return vbNullChar & vbNullChar
            End Select
        Catch ex As Exception
            ' The wrapper keeps the original exception as its inner exception, so callers can
            ' still inspect the underlying cause.
            Throw New Exception("AsciiToSindhi", ex)
        End Try

    End Function
End Module
