' Turns a character code into the text that a Persian keyboard layout produces for that key.
' Callers can use it to change typed ASCII keys into Persian letters, Persian digits and
' punctuation. The module keeps one string field per key. load_persian_keyboard fills these fields
' with built-in defaults, then lets lines of a Persian_Manual.txt file replace single entries.
' AsciiToPersian runs that loader on its first call only, guarded by PersianKeyboardLoaded, and
' after that just picks the field for the code it is given. Nothing in this module resets the
' flag, so edits to the file after the first call are not read again in the same run.
Option Strict On
Imports System.IO
Module Ascci2Persian

    ''' <summary>
    ''' Fields a through z hold the output for codes 97 to 122, the ASCII lowercase letters. A file
    ''' line that starts with the same letter followed by "=" replaces each one.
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
    ''' Fields ca through cz hold the output for the uppercase keys, codes 65 to 90. The file sets
    ''' them through the uppercase letter, so "A=" fills ca and "Z=" fills cz.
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
    ''' num0 to num9 answer codes 48 to 57, the ASCII digits, and default to Persian digit
    ''' characters. The file keys "0=" through "9=" override them.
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
    ''' The symbol fields are bound to keys by the Case and ElseIf that use them, not by their
    ''' names. forwerdslash answers code 92 and the "\=" line, backslash answers code 47 and "/=",
    ''' leftparenthesis answers 123 and "{=", and rightparenthesis answers 125 and "}=". In every
    ''' case the file key is the same character whose code returns that field.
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
    Dim dotsign As String
    Dim comma As String
    Dim invertedcommas As String
    Dim collon As String
    Dim pipesign As String
    Dim squareright As String
    Dim squareleft As String
    ''' <summary>
    ''' Stays False until the first AsciiToPersian call has run the loader. It is set only after
    ''' loading returns, so a loader that throws leaves it False and the next call tries again.
    ''' </summary>
    Dim PersianKeyboardLoaded As Boolean
    ''' <summary>
    ''' Builds the whole layout. Every string field is first reset to its default, so a second call
    ''' drops earlier file values before the file is read again. The file is optional: if it is
    ''' absent, only the defaults below apply.
    ''' </summary>
    Sub load_persian_keyboard()

        ' These defaults apply to any key that the file does not name. Because each field is a
        ' String, an entry may hold more than one character, and some do (ca and co, for example).
        ' Callers therefore cannot assume a one-character result.
        a = "ِش"
        b = "ذ"
        c = "ز"
        d = "ی"
        e = "ث"
        f = "ب"
        g = "ل"
        h = "ا"
        i = "ه"
        j = "ت"
        k = "ن"
        l = "م"
        m = "ئ"
        n = "د"
        o = "خ"
        p = "ح"
        q = "ض"
        r = "ق"
        s = "س"
        t = "ف"
        u = "ع"
        v = "ر"
        w = "ص"
        x = "ط"
        y = "غ"
        z = "ظ"
        ' Several uppercase defaults are combining marks rather than stand-alone letters. ch and
        ' cn both start with the same value, so two keys can produce identical output.
        ca = "ََ"
        cb = "إ"
        cc = "ژ"
        cd = "ِ"
        ce = "ٍ"
        cf = "ّ"
        cg = "ۀ"
        ch = "آ"
        ci = "]"
        cj = "ػ"
        ck = "«"
        cl = "»"
        cm = "ء"
        cn = "آ"
        co = "[َ"
        cp = "\"
        cq = "ً"
        cr = "ڑ"
        cs = "ُ"
        ct = "،"
        cu = ","
        cv = "ؤ"
        cw = "ٌ"
        cx = "ي"
        cy = "؛"
        cz = "ة"
        ' Digit defaults. The file can replace any of them on its own without touching the others.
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
        ' Many symbol defaults keep the ASCII character itself, so AsciiToPersian returns it
        ' unchanged unless the file overrides that key.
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
        ' underscore starts with the same mark as cf, so codes 95 and 70 give the same text by
        ' default.
        underscore = "ّ"
        equal = "="
        leftparenthesis = "}"
        rightparenthesis = "{"
        forwerdslash = "\"
        ' semicollon, apostrophe, comma, squareleft and squareright default to letters rather than
        ' symbols. That is why codes 59, 39, 44, 91 and 93 yield letters.
        semicollon = "ک"
        apostrophe = "گ"
        leftangled = ">"
        rightangled = "<"
        backslash = "/"
        questinmark = "؟"
        dotsign = "."
        comma = "و"
        ' A doubled quote inside a VB string literal stands for one quotation mark, so
        ' invertedcommas holds a single character.
        invertedcommas = """"
        collon = ":"
        pipesign = "|"
        squareright = "چ"
        squareleft = "ج"

        ' The existence test joins GloalFun.keyboardspath and the file name directly, with no
        ' separator added. The read below builds its own path from Application.StartupPath and
        ' "\Keyboards\". File.ReadAllLines throws if its path does not exist.
        If File.Exists(GloalFun.keyboardspath & "Persian_Manual.txt") Then

            ' ReadAllLines reads the whole file at once, using UTF-8 unless a byte order mark says
            ' otherwise. Lines are examined in order, so a key given twice takes its later value.
            ' Lines that match no prefix, including blank ones, are skipped.
            For Each line As String In File.ReadAllLines(Application.StartupPath & "\Keyboards\Persian_Manual.txt")
                ' Each branch tests a two-character prefix: the key character followed by "=". No
                ' two prefixes share a first character, so a line matches at most one branch and
                ' the order of the branches does not change the result. StartsWith here compares
                ' case-sensitively, which keeps "a=" and "A=" apart.
                If line.StartsWith("a=") Then
                    ' Mid is 1-based, so starting at position 3 drops the key and the "=". For
                    ' "a=X" the value is "X". For "a=" alone Mid returns an empty string, and the
                    ' key then produces nothing. The rest of the line is kept as it is, so "a= X"
                    ' yields " X" and "a==" yields "=".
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
                    line = Mid(line, 3)

                    rhymes = line
                ElseIf line.StartsWith("~=") Then

                    line = Mid(line, 3)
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
    ''' Returns the layout's text for one character code and loads the layout on first use. Every
    ''' code from 32 to 126 has a Case. Any other code except 166 returns two null characters, which
    ''' callers can test for to spot a key with no mapping.
    ''' </summary>
    Function AsciiToPersian(ByVal Number As Integer) As String
        ' The loader runs outside the Try. A failure while reading the file therefore reaches the
        ' caller unwrapped, and PersianKeyboardLoaded stays False.
        If PersianKeyboardLoaded = False Then
            load_persian_keyboard()
            ' The flag is set only after loading succeeds, so later calls skip the file and read
            ' the fields already filled.
            PersianKeyboardLoaded = True
        End If
        ' The Try covers only the lookup, not the loading above.
        Try
            ' The Cases are not in numeric order (80 sits between 68 and 69). Select Case matches
            ' by value, so the order matters only when looking for a code to edit. For example,
            ' Number 97 returns a, 65 returns ca, and 81 returns cq, each possibly replaced by the
            ' file.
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
                Case 80
                    Return cp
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
                ' Code 166 returns a fixed string. No file key reaches it, so it cannot be changed
                ' by configuration.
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
                ' Space is fixed as well and has no file key, so code 32 always returns a single
                ' space.
                Case 32
                    Return " "
                Case Else
                    ' Two vbNullChar characters make up a two-character string. This is the result
                    ' for any code without a Case above, such as 127 or 0.
                    Return vbNullChar & vbNullChar
            End Select

        Catch ex As Exception
            ' Any exception from the lookup is rethrown as a new Exception whose message is
            ' "AsciiToPersian". The original exception is kept as its InnerException.
            Throw New Exception("AsciiToPersian", ex)

        End Try

    End Function

End Module
