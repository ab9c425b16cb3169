''' <summary>
''' Maps a typed character code to the text for that key. Every key has a built-in default, and any
''' key can be overridden by a line in Pashto_Manual.txt.
''' </summary>
Module Ascii2pashto
    'letters varaibles
    Dim a As String
    ''' <summary>
    ''' The fields a through z hold the text AsciiToPashto returns for the lowercase letter codes 97
    ''' to 122, one field per code. They are Nothing until load_Pashto_keyboard runs. That method
    ''' assigns every field a default before it reads the file, so once it has run no field is
    ''' Nothing.
    ''' </summary>
    Dim b As String
    Dim c As String
    Dim d As String
    Dim e As String
    Dim f As String
    Dim g As String
    Dim h As String
    Dim i As String
    Dim j As String
    Dim k As String
    Dim l As String
    Dim m As String
    Dim n As String
    Dim o As String
    Dim p As String
    Dim q As String
    Dim r As String
    Dim s As String
    Dim t As String
    Dim u As String
    Dim v As String
    Dim w As String
    Dim x As String
    Dim y As String
    Dim z As String
    'if the letter follow capital
    Dim ca As String
    ''' <summary>
    ''' The c-prefixed fields ca through cz hold the output for the uppercase codes 65 to 90 in
    ''' alphabetical order, so cb answers code 66 ("B"). A file line beginning with the uppercase
    ''' letter and "=", such as "B=", overrides one of them.
    ''' </summary>
    Dim cb As String
    Dim cc As String
    Dim cd As String
    Dim ce As String
    Dim cf As String
    Dim cg As String
    Dim ch As String
    Dim ci As String
    Dim cj As String
    Dim ck As String
    Dim cl As String
    Dim cm As String
    Dim cn As String
    Dim co As String
    Dim cp As String
    Dim cq As String
    Dim cr As String
    Dim cs As String
    Dim ct As String
    Dim cu As String
    Dim cv As String
    Dim cw As String
    Dim cx As String
    Dim cy As String
    Dim cz As String
    'the numbers varaibels
    Dim num1 As String
    ''' <summary>
    ''' num0 to num9 answer codes 48 to 57 and are overridden by file lines "0=" to "9=". The digit
    ''' in each name matches the typed digit, so num5 is returned for code 53.
    ''' </summary>
    Dim num2 As String
    Dim num3 As String
    Dim num4 As String
    Dim num5 As String
    Dim num6 As String
    Dim num7 As String
    Dim num8 As String
    Dim num9 As String
    Dim num0 As String
    'the rest of the symbols they work only with capital letters
    Dim rhymes As String
    ''' <summary>
    ''' Each symbol field answers exactly one code and is overridden by the file line whose first
    ''' character is that typed symbol. tilde answers "~" (code 126). rhymes, declared just above,
    ''' answers the backtick (code 96, file key "`="). The lookup takes only the code, so a symbol's
    ''' output does not depend on what was typed before it.
    ''' </summary>
    Dim tilde As String
    Dim exclmation As String
    Dim at As String
    Dim hash As String
    Dim dollor As String
    Dim percent As String
    Dim caret As String
    Dim ampersand As String
    Dim asterisk As String
    ''' <summary>
    ''' braceleft and braceright answer "(" and ")", codes 40 and 41, with file keys "(=" and ")=".
    ''' </summary>
    Dim braceleft As String
    Dim braceright As String
    Dim hyphen As String
    Dim plus As String
    Dim underscore As String
    Dim equal As String
    ''' <summary>
    ''' leftparenthesis and rightparenthesis answer "{" and "}", codes 123 and 125, with file keys
    ''' "{=" and "}=".
    ''' </summary>
    Dim leftparenthesis As String
    Dim rightparenthesis As String
    ''' <summary>
    ''' forwerdslash answers "\" (code 92, file key "\="). backslash, further down, answers "/"
    ''' (code 47, file key "/=").
    ''' </summary>
    Dim forwerdslash As String
    Dim semicollon As String
    Dim apostrophe As String
    ''' <summary>
    ''' leftangled and rightangled answer "&lt;" and "&gt;" (codes 60 and 62), with file keys
    ''' "&lt;=" and "&gt;=".
    ''' </summary>
    Dim leftangled As String
    Dim rightangled As String
    Dim backslash As String
    Dim questinmark As String
    Dim dotsign As String
    Dim comma As String
    ''' <summary>
    ''' invertedcommas answers the double quote, code 34.
    ''' </summary>
    Dim invertedcommas As String
    Dim collon As String
    Dim pipesign As String
    ''' <summary>
    ''' squareright and squareleft answer "]" and "[" (codes 93 and 91), with file keys "]=" and
    ''' "[=".
    ''' </summary>
    Dim squareright As String
    Dim squareleft As String


    ''' <summary>
    ''' Stays False until the first load finishes. After that, edits to the layout file are only
    ''' seen if load_Pashto_keyboard is called again directly.
    ''' </summary>
    Dim PashtoKeyboardLoaded As Boolean
    ''' <summary>
    ''' Assigns the built-in layout and then applies the file on top. Because of this order, a key
    ''' the file leaves out keeps its default, and calling this again resets every key to its
    ''' default before re-reading the file.
    ''' </summary>
    Public Sub load_Pashto_keyboard()
        'letters
        a = "ا"
        ' Each default is a single character, but no field is limited to one. A file line can
        ' replace any of them with a longer string or an empty one, and AsciiToPashto returns
        ' whatever is stored.
        b = "ب"
        c = "چ"
        d = "د"
        e = "ع"
        f = "ف"
        g = "ګ"
        h = "ځ"
        i = "ي"
        j = "ج"
        k = "ک"
        l = "ل"
        m = "م"
        n = "ن"
        o = "ہ"
        p = "پ"
        q = "ق"
        r = "ر"
        s = "س"
        t = "ت"
        u = "ئ"
        v = "ط"
        w = "و"
        x = "ش"
        y = "ے"
        z = "ز"
        ' Uppercase letters fill the c-prefixed fields. F and L start with the same mark.
        ca = "آ"
        cb = "ؓ"
        cc = "ث"
        cd = "ډ"
        ce = "ؑ"
        cf = "ٰ"
        cg = "غ"
        ch = "ح"
        ci = "ې"
        cj = "ض"
        ck = "خ"
        cl = "ٰ"
        cm = "ۢ"
        cn = "ڼ"
        co = "ۀ"
        cp = "څ"
        cq = "ښ"
        cr = "ړ"
        cs = "ص"
        ct = "ټ"
        cu = "ۍ"
        cv = "ظ"
        cw = "ٶ"
        cx = "ژ"
        cy = "ی"
        cz = "ذ"

        ' None of the digit defaults is an ASCII digit, so typing "5" yields num5's default rather
        ' than "5" unless the file sets "5=5".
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

        ' rhymes and tilde default to characters other than "`" and "~", so codes 96 and 126 are
        ' remapped even when there is no file.
        rhymes = "ً"
        tilde = "ٍ"
        ' Several symbol defaults, such as "!", "%", "-", "+", "_" and "=", equal the typed
        ' character, so those keys pass through unchanged until the file overrides them.
        exclmation = "!"
        at = "٬"
        hash = "٫"
        dollor = "ٔ"
        percent = "%"
        ' caret, ampersand and asterisk default to characters other than "^", "&" and "*", so
        ' codes 94, 38 and 42 are remapped by default.
        caret = "×"
        ampersand = "»"
        asterisk = "«"
        ' braceleft defaults to "(" for code 40, and leftparenthesis below defaults to "{" for
        ' code 123, so parentheses and braces keep their own characters by default.
        braceleft = "("
        braceright = ")"
        hyphen = "-"
        plus = "+"
        underscore = "_"
        equal = "="
        leftparenthesis = "{"
        rightparenthesis = "}"
        ' VB strings have no backslash escape, so "\" is a single backslash character.
        forwerdslash = "\"
        semicollon = ";"
        apostrophe = "'"
        ' leftangled and rightangled do not default to "<" and ">", so codes 60 and 62 produce
        ' other characters. The file line "<=<" restores the plain sign, because it starts with
        ' "<=" and the rest of the line is "<".
        leftangled = "َ"
        rightangled = "ِ"
        ' backslash defaults to "/", and it is returned for code 47 ("/"), so a slash passes
        ' through unchanged. forwerdslash above keeps "\" for code 92.
        backslash = "/"
        ' questinmark, dotsign and comma default to characters other than "?", "." and ",", so
        ' codes 63, 46 and 44 are remapped by default.
        questinmark = "؟"
        dotsign = "۔"
        comma = "،"
        ' The doubled quote is VB's escape, so """" is the one character ".
        invertedcommas = """"
        ' collon, pipesign and the two square brackets keep their typed characters by default.
        collon = ":"
        pipesign = "|"
        squareright = "]"
        squareleft = "["

        ' If the file does not exist, the built-in layout is the whole layout.
        If IO.File.Exists(GloalFun.keyboardspath + "Pashto_Manual.txt") = True Then
            ' ReadAllLines reads the file as UTF-8 and honours a byte order mark, so Pashto values
            ' must be saved in an encoding it can detect.
            Dim abc() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\Keyboards\Pashto_Manual.txt")
            ' Each line sets at most one key. A later line for the same key overrides an earlier
            ' one, and a line matching no prefix, such as a blank line, is ignored.
            For Each line As String In abc

                ' StartsWith is case-sensitive, so "a=" sets a and "A=" sets ca.
                If line.StartsWith("a=") Then
                    ' Replace removes every occurrence of the prefix, not just the leading one.
                    ' For example, "a=xa=y" yields "xy", so a value must not itself contain its
                    ' own prefix. The rest of the line is kept untrimmed, and "a=" alone maps the
                    ' key to an empty string.
                    line = Mid(line, 3)
                    ' Mid is 1-based, so Mid(line, 3) keeps everything after the two-character
                    ' prefix. For example, "a=xa=y" gives "xa=y", and "a= x " keeps both spaces.
                    ' Every branch below repeats these two steps with its own field.
                    a = line
                ElseIf line.StartsWith("b=") Then
                    ' Every prefix is a distinct two-character string, so a line matches at most
                    ' one branch, and the order of the ElseIf tests does not change the result. A
                    ' line with leading spaces, or a space before "=", such as "b =x", matches
                    ' none of them.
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
                ElseIf line.StartsWith("A=") Then
                    line = Mid(line, 3)
                    ' The uppercase prefixes set only the c-prefixed fields. "F=x" changes cf
                    ' alone, even though cf and cl start with the same default.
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
                ElseIf line.StartsWith("0=") Then
                    line = Mid(line, 3)
                    ' Digit prefixes set the num field with the same digit. For example, "5=x"
                    ' sets num5, which code 53 returns.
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
                ElseIf line.StartsWith("`=") Then
                    line = Mid(line, 3)
                    ' The backtick line "`=" sets rhymes, which AsciiToPashto returns for code 96.
                    rhymes = line
                ElseIf line.StartsWith("~=") Then
                    line = Mid(line, 3)
                    ' "~=" sets tilde, the field for code 126.
                    tilde = line
                ElseIf line.StartsWith("!=") Then
                    line = Mid(line, 3)
                    exclmation = line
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
                    ' The equals sign is both the key and the separator, so this prefix is "==". A
                    ' line "===" sets equal to "=", and a line "=x" with a single sign matches no
                    ' branch.
                    equal = line
                ElseIf line.StartsWith("_=") Then
                    line = Mid(line, 3)
                    underscore = line
                ElseIf line.StartsWith("+=") Then
                    line = Mid(line, 3)
                    plus = line
                ElseIf line.StartsWith("[=") Then
                    line = Mid(line, 3)
                    squareleft = line
                ElseIf line.StartsWith("]=") Then
                    line = Mid(line, 3)
                    squareright = line
                ElseIf line.StartsWith("\=") Then
                    line = Mid(line, 3)
                    ' The VB literal "\=" is a backslash followed by an equals sign. It sets
                    ' forwerdslash, the field returned for code 92.
                    forwerdslash = line
                ElseIf line.StartsWith(";=") Then
                    line = Mid(line, 3)
                    semicollon = line
                ElseIf line.StartsWith("'=") Then
                    line = Mid(line, 3)
                    ' Inside a string literal the single quote is text, not the start of a
                    ' comment. A line beginning "'=" sets apostrophe for code 39.
                    apostrophe = line
                ElseIf line.StartsWith(",=") Then
                    line = Mid(line, 3)
                    comma = line
                ElseIf line.StartsWith(".=") Then
                    line = Mid(line, 3)
                    dotsign = line
                ElseIf line.StartsWith("/=") Then
                    line = Mid(line, 3)
                    ' "/=" sets the field named backslash, which is returned for code 47.
                    backslash = line
                ElseIf line.StartsWith("?=") Then
                    line = Mid(line, 3)
                    questinmark = line
                ElseIf line.StartsWith(">=") Then
                    line = Mid(line, 3)
                    ' ">=" and "<=" are plain two-character prefixes here, not comparison
                    ' operators. They set rightangled and leftangled.
                    rightangled = line
                ElseIf line.StartsWith("<=") Then
                    line = Mid(line, 3)
                    leftangled = line
                ElseIf line.StartsWith("""=") Then
                    line = Mid(line, 3)
                    ' The literal """= is a double quote followed by an equals sign. A file line
                    ' beginning with those two characters sets invertedcommas for code 34.
                    invertedcommas = line
                ElseIf line.StartsWith(":=") Then
                    line = Mid(line, 3)
                    collon = line
                ElseIf line.StartsWith("|=") Then
                    line = Mid(line, 3)
                    pipesign = line
                ElseIf line.StartsWith("}=") Then
                    line = Mid(line, 3)
                    ' "}=" and "{=" set rightparenthesis and leftparenthesis, the fields for codes
                    ' 125 and 123. "(=" and ")=" set braceleft and braceright instead.
                    rightparenthesis = line
                ElseIf line.StartsWith("{=") Then
                    line = Mid(line, 3)
                    leftparenthesis = line
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Number is a character code, for example 97 for "a" returns a, and 65 for "A" returns ca. The
    ''' cases cover every code from 32 to 126, plus 166.
    ''' </summary>
    Public Function AsciiToPashto(ByVal Number As Integer) As String

        ' The layout is loaded on first use. The flag is set only after the load returns, so if
        ' reading the file throws, the next call tries again.
        If PashtoKeyboardLoaded = False Then
            ' load_Pashto_keyboard never reads or sets PashtoKeyboardLoaded. Calling it directly
            ' therefore refreshes the fields without changing whether this branch runs.
            load_Pashto_keyboard()

            ' Once the flag is set, every later call goes straight to the Select. The file is then
            ' read again only if load_Pashto_keyboard is called directly.
            PashtoKeyboardLoaded = True
        End If

        ' Only the Select is inside the Try. An exception raised while loading the layout reaches
        ' the caller unwrapped.
        Try
            ' Each code appears in exactly one Case and every branch returns directly, so the
            ' order of the cases does not affect the result.
            Select Case Number

                ' Code 63 is "?".
                Case 63
                    Return questinmark
                ' Codes 65 to 90 map in order to ca through cz, so the code minus 65 gives the
                ' letter's position. For example, 70 ("F") is position 5 and returns cf, whose
                ' default equals cl's, returned for 76.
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

                ' Code 96 is the backtick key.
                Case 96
                    Return rhymes
                ' Codes 97 to 122 map in order to a through z. For example, 120 ("x") returns x,
                ' whose default is "ش" unless a file line beginning "x=" replaced it.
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

                ' Codes 124 and 126 are "|" and "~".
                Case 124
                    Return pipesign
                Case 126
                    Return tilde
                Case 59
                    Return semicollon
                ' Codes 48 to 57 return num0 through num9 in order. For example, 53 ("5") returns
                ' num5.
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
                ' Code 47 ("/") returns the field named backslash, while code 92 ("\") below
                ' returns forwerdslash.
                Case 47
                    Return backslash
                Case 60
                    Return leftangled
                ' Code 62 (">") returns rightangled, and code 60 just above returns leftangled.
                Case 62
                    Return rightangled
                Case 92
                    Return forwerdslash
                Case 91
                    Return squareleft
                Case 93
                    Return squareright
                ' Codes 123 and 125 ("{" and "}") return leftparenthesis and rightparenthesis,
                ' whereas codes 40 and 41 below return braceleft and braceright.
                Case 123
                    Return leftparenthesis
                Case 125
                    Return rightparenthesis
                ' Code 166 has no file key and always returns the same character.
                Case 166
                    Return "¦"

                ' Each remaining punctuation code returns the field set by the file line that
                ' starts with the same character. For example, 64 ("@") returns at, which a line
                ' beginning "@=" overrides.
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

                ' Space has no file key, so it is never remapped.
                Case 32
                    Return " "


                ' Any other code, for example 13 or 127, yields two NUL characters. This is a
                ' string of length 2, not an empty string.
                Case Else
                    ' The result is a fixed two-character string, so a caller can tell an unmapped
                    ' code apart from a key the file set to an empty string. Codes below 32, codes
                    ' from 127 to 165, codes above 166 and negative codes all end here.
                    Return Chr(0) & Chr(0)
            End Select
        Catch ex As Exception
            ' The message names only the function, and the original exception is kept as
            ' InnerException.
            Throw New Exception("AsciiToPashto", ex)
        End Try
    End Function
End Module
