''' <summary>
''' Converts character codes from typed keys into Hindi text, using a table of per-key output
''' strings held in module fields. load_hindi_keyboard fills every field with a built-in default,
''' then overrides any of them from a "key=value" text file when that file exists. Ascii2Hindi runs
''' that load once, on its first call, guarded by the HindiKeyboardLoaded flag, and from then on
''' only reads the fields. Changing a mapping therefore means editing the defaults, editing the
''' file, or restarting so the file is read again: nothing reloads the table after the first call.
''' </summary>
Module Asciitohindi

    ''' <summary>
    ''' Outputs for the lowercase letter keys, one field per letter; Ascii2Hindi returns field a for
    ''' code 97 through field z for code 122. All module fields stay Nothing until
    ''' load_hindi_keyboard runs.
    ''' </summary>
    Dim a As String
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

    ''' <summary>
    ''' Outputs for the uppercase letter keys: ca for 'A' (code 65) through cz for 'Z' (code 90).
    ''' They are kept apart from a–z because the file prefixes "A=" and "a=" are matched
    ''' case-sensitively.
    ''' </summary>
    Dim ca As String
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

    ''' <summary>
    ''' Outputs for the digit keys; num0 is returned for code 48 and num9 for code 57.
    ''' </summary>
    Dim num1 As String
    Dim num2 As String
    Dim num3 As String
    Dim num4 As String
    Dim num5 As String
    Dim num6 As String
    Dim num7 As String
    Dim num8 As String
    Dim num9 As String
    Dim num0 As String

    ''' <summary>
    ''' Outputs for the punctuation and symbol keys. Each field is bound to the key character used
    ''' in its file prefix and in its Ascii2Hindi case, and that binding decides which key it
    ''' serves, whatever the field name says.
    ''' </summary>
    Dim rhymes As String
    Dim tilde As String
    Dim exclmation As String
    Dim at As String
    Dim hash As String
    Dim dollor As String
    Dim percent As String
    Dim caret As String
    Dim ampersand As String
    Dim asterisk As String
    Dim braceleft As String
    Dim braceright As String
    Dim hyphen As String
    Dim plus As String
    Dim underscore As String
    Dim equal As String
    Dim leftparenthesis As String
    Dim rightparenthesis As String
    Dim forwerdslash As String
    Dim semicollon As String
    Dim apostrophe As String
    Dim leftangled As String
    Dim rightangled As String
    Dim backslash As String
    Dim questinmark As String

    ''' <summary>
    ''' More punctuation outputs, filled and looked up the same way as the fields above.
    ''' </summary>
    Dim dotsign As String
    Dim comma As String
    Dim invertedcommas As String
    Dim collon As String
    Dim pipesign As String
    Dim squareright As String
    Dim squareleft As String


    ''' <summary>
    ''' Set by Ascii2Hindi after the first successful load, so the defaults and the file are applied
    ''' only once per run.
    ''' </summary>
    Dim HindiKeyboardLoaded As Boolean
    ''' <summary>
    ''' Builds the key table in two passes: it assigns every field a hard-coded default, then lets
    ''' the keyboard file overwrite individual fields. Keys absent from the file keep their
    ''' defaults, so a partial file is enough.
    ''' </summary>
    Sub load_hindi_keyboard()
        'old keys
        a = "ो"
        ' Letter keys each default to a single Devanagari letter or vowel sign, which Ascii2Hindi
        ' returns as-is; no conjuncts or reordering are built here.
        b = "व"
        c = "म"
        d = "्"
        e = "ा"
        f = "ि"
        g = "ु"
        h = "प"
        i = "ग"
        j = "र"
        k = "क"
        l = "त"
        m = "स"
        n = "ल"
        o = "द"
        p = "ज"
        q = "ौ"
        r = "ी"
        s = "े"
        t = "ू"
        u = "ह"
        v = "न"
        w = "ै"
        x = "ं"
        y = "ब"
        z = "ॉ"
        ca = "ओ"
        cb = "य़"
        cc = "ण"
        cd = "अ"
        ce = "आ"
        cf = "इ"
        cg = "उ"
        ch = "फ"
        ci = "घ"
        cj = "ऱ"
        ck = "ख"
        cl = "थ"
        cm = "श"
        cn = "ळ"
        co = "ध"
        cp = "झ"
        cq = "औ"
        cr = "ई"
        cs = "ए"
        ct = "ऊ"
        cu = "ङ"
        cv = "य"
        cw = "ऐ"
        cx = "ँ"
        cy = "भ"
        cz = "ऑ"


        'new keys
        num1 = "1"
        ' Digits default to themselves, so number keys pass through unchanged unless the file
        ' remaps them.
        num2 = "2"
        num3 = "3"
        num4 = "4"
        num5 = "5"
        num6 = "6"
        num7 = "7"
        num8 = "8"
        num9 = "9"
        num0 = "0"
        rhymes = "॓"
        tilde = "ٍ"
        ' From here through hyphen, and also for dotsign and comma, each symbol key defaults to
        ' its own ASCII character and is passed through untouched.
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
        ' From underscore on, several symbol keys default to Devanagari letters or signs rather
        ' than to themselves, which gives the layout more consonants than the letter keys alone
        ' can hold.
        underscore = "ः"
        equal = "म"
        leftparenthesis = "ढ"
        rightparenthesis = "ञ"
        forwerdslash = "ॉ"
        semicollon = "च"
        apostrophe = "ट"
        leftangled = "ष"
        rightangled = "।"
        backslash = "य"
        questinmark = "य़"
        dotsign = "."
        comma = ","
        invertedcommas = "ठ"
        collon = "छ"
        pipesign = "ऑ"
        squareright = "़"
        squareleft = "ड"

        ' The file is optional. When it is absent, the method ends with only the defaults above in
        ' place.
        If IO.File.Exists(keyboardspath & "Hindi_Manual.txt") = True Then
            ' The lines are read from the Keyboards folder under the application's startup
            ' directory.
            Dim asciikeyboardpath As String = Application.StartupPath & "\Keyboards\" & "Hindi_Manual.txt"
            ' ReadAllLines loads the whole file at once. An I/O failure here propagates out of
            ' this method and therefore out of Ascii2Hindi, which calls this outside its Try.
            Dim Localhindikeymap As String() = IO.File.ReadAllLines(asciikeyboardpath)
            ' Each line is tested against the prefixes in order, and only the first match applies.
            ' A line that matches no prefix, such as a blank line or a note, is ignored. If the
            ' same key appears twice, the later line wins, because it overwrites the field.
            For Each line As String In Localhindikeymap
                ' Each prefix is the key character followed by '='. The mapped text is everything
                ' after those two characters, taken verbatim and including any trailing spaces.
                If line.StartsWith("a=") Then
                    ' Mid is 1-based, so starting at 3 drops the two-character prefix. For
                    ' example, "a=xy" leaves "xy", and "a=" leaves an empty string, which makes
                    ' that key produce nothing.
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
                    ' StartsWith compares case, so "A=" lines reach only the uppercase field ca
                    ' and never the lowercase field a.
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
                    ' Digit keys use the same two-character prefix format, for example "5=..."
                    ' sets num5.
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


                ElseIf line.StartsWith("`=") Then
                    ' The backtick key, code 96, is stored in rhymes.
                    line = Mid(line, 3)

                    rhymes = line

                ElseIf line.StartsWith("~=") Then
                    line = Mid(line, 3)

                    tilde = line

                ElseIf line.StartsWith("!=") Then
                    ' "!=" only looks like an inequality operator. Here it is the '!' key followed
                    ' by the separator, and it sets exclmation.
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
                    ' The key here is '=' itself, so the prefix is two equals signs. For example,
                    ' "===" leaves "=" after Mid, which makes the '=' key output a plain equals
                    ' sign.
                    line = Mid(line, 3)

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
                    ' The backslash key's text goes into forwerdslash, which Ascii2Hindi returns
                    ' for code 92, the backslash. The pairing is consistent by key character even
                    ' though the field name differs.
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
                    ' In the same way, the '/' key's text goes into backslash, which Ascii2Hindi
                    ' returns for code 47.
                    line = Mid(line, 3)

                    backslash = line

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
                    ' The literal """=" is a double quote followed by '=', so this branch handles
                    ' the double-quote key, code 34.
                    line = Mid(line, 3)

                    invertedcommas = line

                ElseIf line.StartsWith(":=") Then
                    line = Mid(line, 3)

                    collon = line

                ElseIf line.StartsWith("|=") Then
                    line = Mid(line, 3)

                    pipesign = line

                ElseIf line.StartsWith("}=") Then
                    ' The closing-brace key '}' fills rightparenthesis, which Ascii2Hindi returns
                    ' for code 125. The opening brace, in the next branch, likewise fills
                    ' leftparenthesis for code 123.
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
    ''' Maps one character code to the string for that key. It returns one of the table fields, a
    ''' few fixed strings, or two null characters for codes it does not handle. The result can be
    ''' longer than one character, or empty, depending on the file.
    ''' </summary>
    Function Ascii2Hindi(ByVal Number As Integer) As String
        ' The table is loaded lazily on the first call, so callers need no separate setup step.
        If HindiKeyboardLoaded = False Then
            load_hindi_keyboard()
            ' The flag is set only after the load returns. If the file read throws, the flag stays
            ' False and the next call tries the whole load again.
            HindiKeyboardLoaded = True
        End If

        Try
            ' Number is compared against ASCII codes. For example, 97 is 'a' and returns field a:
            ' its default, or the text from an "a=" line in the file.
            Select Case Number
                ' Code 63 is '?', placed ahead of the uppercase block.
                Case 63 'questinmark
                    Return questinmark
                ' Codes 65 through 90 cover 'A' through 'Z', and each maps to the matching
                ' c-prefixed field.
                Case 65 'A
                    Return ca
                Case 66 'B
                    Return cb
                Case 67 'C
                    Return cc
                Case 68 'D
                    Return cd
                Case 69 'E
                    Return ce
                Case 70 'F
                    Return cf
                Case 71 'G
                    Return cg
                Case 72 'H
                    Return ch
                Case 73 'I
                    Return ci
                Case 74 'J
                    Return cj
                Case 75 'K
                    Return ck
                Case 76 'L
                    Return cl
                Case 77 'M
                    Return cm
                Case 78 'N
                    Return cn
                Case 79 'O
                    Return co
                Case 80 'P
                    Return cp
                Case 81 'Q
                    Return cq
                Case 82 'R
                    Return cr
                Case 83 'S
                    Return cs
                Case 84 'T
                    Return ct
                Case 85 'U
                    Return cu
                Case 86 'V
                    Return cv
                Case 87 'W
                    Return cw
                Case 88 'X
                    Return cx
                Case 89 'Y
                    Return cy
                Case 90 'Z
                    Return cz


                ' Code 96 is the backtick, which returns rhymes.
                Case 96 'rhymes
                    Return rhymes
                ' Codes 97 through 122 cover 'a' through 'z', and each maps to the same-named
                ' field. For example, a file line "k=abc" makes Ascii2Hindi(107) return "abc".
                Case 97 'a
                    Return a
                Case 98 'b
                    Return b
                Case 99 'c
                    Return c
                Case 100 'd
                    Return d
                Case 101 'e
                    Return e
                Case 102 'f
                    Return f
                Case 103 'g
                    Return g
                Case 104 'h
                    Return h
                Case 105 'i
                    Return i
                Case 106 'j
                    Return j
                Case 107 'k
                    Return k
                Case 108 'l
                    Return l
                Case 109 'm
                    Return m
                Case 110 'n
                    Return n
                Case 111 'o
                    Return o
                Case 112 'p
                    Return p
                Case 113 'q
                    Return q
                Case 114 'r
                    Return r
                Case 115 's
                    Return s
                Case 116 't
                    Return t
                Case 117 'u
                    Return u
                Case 118 'v
                    Return v
                Case 119 'w
                    Return w
                Case 120 'x
                    Return x
                Case 121 'y
                    Return y
                Case 122 'z
                    Return z


                ' The remaining cases cover digits and symbols in no particular numeric order.
                ' Select Case matches by value, so their order does not change any result.
                Case 124 'pipe sign
                    Return pipesign
                Case 126 'tilde
                    Return tilde
                Case 59 'semicollon
                    Return semicollon
                Case 48 'Zero
                    Return num0
                Case 49 'One
                    Return num1
                Case 50 'two
                    Return num2
                Case 51 'Three
                    Return num3
                Case 52 'Four
                    Return num4
                Case 53 'Five
                    Return num5
                Case 54 'Six
                    Return num6
                Case 55 'Seven
                    Return num7
                Case 56 'Eight
                    Return num8
                Case 57 'Nine
                    Return num9
                Case 44 'Comma
                    Return comma
                Case 46 'Dot
                    Return dotsign
                Case 58 'collon
                    Return collon
                Case 34 'inverted commas
                    Return invertedcommas
                Case 39 'apostrophe
                    Return apostrophe
                ' Code 47 is the forward slash key. Its output field is filled from the "/=" file
                ' prefix.
                Case 47 'backslash
                    Return backslash
                Case 60 'leftangled
                    Return leftangled
                Case 62 'Rightangled
                    Return rightangled
                ' Code 92 is the backslash key. Its output field is filled from the "\=" file
                ' prefix.
                Case 92 'Forwordslash
                    Return forwerdslash
                Case 91 'squareleft
                    Return squareleft
                Case 93 'squareright
                    Return squareright
                Case 123 'leftparenthesis
                    Return leftparenthesis
                Case 125 'rightparenthesis
                    Return rightparenthesis
                ' Code 166 returns a fixed broken-bar character. It has no field and no file
                ' prefix, so the keyboard file cannot remap it.
                Case 166 'pipesign
                    Return "¦"
                Case 33 'exclmation mark
                    Return exclmation
                Case 64 'At
                    Return at
                Case 35 'hash
                    Return hash
                Case 36 'dollor
                    Return dollor
                Case 37 'percent
                    Return percent
                Case 94 'caret
                    Return caret
                Case 38 'ampersaind
                    Return ampersand
                Case 42 'keypadmultiple
                    Return asterisk
                Case 40 'braceleft
                    Return braceleft
                Case 41 'braceright
                    Return braceright
                Case 95 'underscore
                    Return underscore
                Case 43 'plus
                    Return plus
                Case 45 'Hyphen
                    Return hyphen
                Case 61 'Equal
                    Return equal
                ' Space is fixed to a single space and cannot be remapped from the file.
                Case 32 'space
                    Return " "
                ' Any code not listed, including control characters, returns two null characters.
                ' Callers can test for that value to tell an unmapped key apart from a mapped one.
                Case Else
                    Return vbNullChar & vbNullChar
            End Select
        Catch ex As Exception
            ' Any exception raised while selecting the result is rethrown with the message
            ' "Ascii2Hindi", and the original is kept as its inner exception.
            Throw New Exception("Ascii2Hindi", ex)
        End Try
    End Function

End Module
