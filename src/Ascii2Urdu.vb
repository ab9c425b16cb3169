''' <summary>
''' Maps printable ASCII character codes to configurable output strings, with Urdu letters, Urdu
''' digits and punctuation as the built-in defaults. Each printable character except space has one
''' module-level field, and AsciiToUrdu selects that field by character code. The first AsciiToUrdu
''' call triggers load_urdu_keyboard, which fills every field with its default and then applies
''' overrides from an optional Urdu_Manual.txt file of "key=value" lines. The shared rule is that a
''' file line beginning with a character and "=" sets exactly the field that AsciiToUrdu returns for
''' that character's code. For example, a line "q=xyz" makes AsciiToUrdu(113) return "xyz".
''' </summary>
Module Ascii2Urdu
    ''' <summary>
    ''' Output for the lowercase keys a to z: file keys "a=" to "z=" set these fields, and
    ''' AsciiToUrdu returns them for codes 97 to 122.
    ''' </summary>
    Dim A As String
    Dim B As String
    Dim C As String
    Dim D As String
    Dim E As String
    Dim F As String
    Dim G As String
    Dim H As String
    Dim I As String
    Dim J As String
    Dim K As String
    Dim L As String
    Dim M As String
    Dim N As String
    Dim O As String
    Dim P As String
    Dim Q As String
    Dim R As String
    Dim S As String
    Dim T As String
    Dim U As String
    Dim V As String
    Dim W As String
    Dim X As String
    Dim Y As String
    Dim Z As String
    ''' <summary>
    ''' Output for the uppercase keys A to Z: file keys "A=" to "Z=" set these fields, and
    ''' AsciiToUrdu returns them for codes 65 to 90. For example, code 65 returns CA and code 97
    ''' returns A.
    ''' </summary>
    Dim CA As String
    Dim CB As String
    Dim CC As String
    Dim CD As String
    Dim CE As String
    Dim CF As String
    Dim CG As String
    Dim CH As String
    Dim CI As String
    Dim CJ As String
    Dim CK As String
    Dim CL As String
    Dim CM As String
    Dim CN As String
    Dim CO As String
    Dim CP As String
    Dim CQ As String
    Dim CR As String
    Dim CS As String
    Dim CT As String
    Dim CU As String
    Dim CV As String
    Dim CW As String
    Dim CX As String
    Dim CY As String
    Dim CZ As String
    ''' <summary>
    ''' Output for the digit keys: file keys "0=" to "9=" set these fields, and AsciiToUrdu returns
    ''' them for codes 48 to 57.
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
    ''' Punctuation outputs. Several names describe a different character from the key they serve,
    ''' so match them by key and code rather than by name. forwerdslash is keyed "\=" and returned
    ''' for code 92. backslash is keyed "/=" and returned for 47. leftparenthesis and
    ''' rightparenthesis serve "{" and "}". braceleft and braceright serve "(" and ")". rhymes
    ''' serves the backtick.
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
    ''' Lazy-load flag. Only AsciiToUrdu sets it, and only after load_urdu_keyboard returns without
    ''' throwing.
    ''' </summary>
    Dim UrduKeyboardLoaded As Boolean
    ''' <summary>
    ''' Defaults are assigned before the file is read, so calling this again discards any earlier
    ''' file overrides and then reapplies the current file contents. Moving the defaults after the
    ''' loop would make every file override lose to the defaults.
    ''' </summary>
    Public Sub load_urdu_keyboard()
      A = "ا"
      B = "ب"
      C = "چ"
      D = "د"
      E = "ع"
      F = "ف"
      G = "گ"
      H = "ھ"
      I = "ی"
      J = "ج"
      K = "ک"
      L = "ل"
      M = "م"
      N = "ن"
      O = "ہ"
      P = "پ"
      Q = "ق"
      R = "ر"
      S = "س"
      T = "ت"
      U = "ئ"
      V = "ط"
      W = "و"
      X = "ش"
      Y = "ے"
      Z = "ز"
      CA = "آ"
      CB = "ؓ"
      CC = "ث"
      CD = "ڈ"
      CE = "ّ"
      CF = "ٰ"
      CG = "غ"
      CH = "ح"
      CI = "ِ"
      CJ = "ض"
      CK = "خ"
      CL = ""
      CM = "ۢ"
      CN = "ں"
      CO = "ۃ"
      CP = "ُ"
      CQ = "ٓ"
      CR = "ڑ"
      CS = "ص"
      CT = "ٹ"
      CU = "ء"
      CV = "ظ"
      CW = "ؤ"
      CX = "ژ"
      CY = "ۓ"
      CZ = "ذ"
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
      leftparenthesis = "{"
      rightparenthesis = "}"
      forwerdslash = "\"
      semicollon = ";"
      apostrophe = "'"
      leftangled = "َ"
      rightangled = "ِ"
      backslash = "/"
      questinmark = "؟"
      dotsign = "۔"
      comma = "،"
      invertedcommas = """"
      collon = ":"
      pipesign = "|"
      squareright = "]"
      squareleft = "["
    
		' The file is optional; when the check fails, every field keeps its built-in default. The
		' existence check uses the path from GloalFun.keyboardspath, while the lines are read from
		' Keyboards\Urdu_Manual.txt under Application.StartupPath.
		If System.IO.File.Exists(GloalFun.keyboardspath & "Urdu_Manual.txt") Then
			
			' Each line passes through one ElseIf chain, so it sets at most one field. Prefixes
			' are matched case-sensitively and without trimming, so " a=x" matches nothing and is
			' ignored. Lines with no known prefix are skipped. When a key appears twice, the later
			' line wins because it overwrites the earlier assignment.
			For Each line As String In System.IO.File.ReadAllLines((Application.StartupPath & "\Keyboards\Urdu_Manual.txt"))
        If line.StartsWith("a=") Then
          ' Mid is 1-based, so starting at position 3 drops the two-character key and "=" prefix
          ' and keeps the rest unchanged. For example, "a=xyz" gives "xyz", and "a= x" keeps the
          ' leading space as " x". A value may be longer than one character.
          line = Mid(line, 3)
          A = line
        ElseIf line.StartsWith("b=") Then
          line = Mid(line, 3)
          B = line
        ElseIf line.StartsWith("c=") Then
          line = Mid(line, 3)
          C = line
        ElseIf line.StartsWith("d=") Then
          line = Mid(line, 3)
          D = line
        ElseIf line.StartsWith("e=") Then
          line = Mid(line, 3)
          E = line
        ElseIf line.StartsWith("f=") Then
          line = Mid(line, 3)
          F = line
        ElseIf line.StartsWith("g=") Then
          line = Mid(line, 3)
          G = line
        ElseIf line.StartsWith("h=") Then
          line = Mid(line, 3)
          H = line
        ElseIf line.StartsWith("i=") Then
          line = Mid(line, 3)
          I = line
        ElseIf line.StartsWith("j=") Then
          line = Mid(line, 3)
          J = line
        ElseIf line.StartsWith("k=") Then
          line = Mid(line, 3)
          K = line
        ElseIf line.StartsWith("l=") Then
          line = Mid(line, 3)
          L = line
        ElseIf line.StartsWith("m=") Then
          line = Mid(line, 3)
          M = line
        ElseIf line.StartsWith("n=") Then
          line = Mid(line, 3)
          N = line
        ElseIf line.StartsWith("o=") Then
          line = Mid(line, 3)
          O = line
        ElseIf line.StartsWith("p=") Then
          line = Mid(line, 3)
          P = line
        ElseIf line.StartsWith("q=") Then
          line = Mid(line, 3)
          Q = line
        ElseIf line.StartsWith("r=") Then
          line = Mid(line, 3)
          R = line
        ElseIf line.StartsWith("s=") Then
          line = Mid(line, 3)
          S = line
        ElseIf line.StartsWith("t=") Then
          line = Mid(line, 3)
          T = line
        ElseIf line.StartsWith("u=") Then
          line = Mid(line, 3)
          U = line
        ElseIf line.StartsWith("v=") Then
          line = Mid(line, 3)
          V = line
        ElseIf line.StartsWith("w=") Then
          line = Mid(line, 3)
          W = line
        ElseIf line.StartsWith("x=") Then
          line = Mid(line, 3)
          X = line
        ElseIf line.StartsWith("y=") Then
          line = Mid(line, 3)
          Y = line
        ElseIf line.StartsWith("z=") Then
          line = Mid(line, 3)
          Z = line
        ElseIf line.StartsWith("A=") Then
          line = Mid(line, 3)
          CA = line
        ElseIf line.StartsWith("B=") Then
          line = Mid(line, 3)
          CB = line
        ElseIf line.StartsWith("C=") Then
          line = Mid(line, 3)
          CC = line
        ElseIf line.StartsWith("D=") Then
          line = Mid(line, 3)
          CD = line
        ElseIf line.StartsWith("E=") Then
          line = Mid(line, 3)
          CE = line
        ElseIf line.StartsWith("F=") Then
          line = Mid(line, 3)
          CF = line
        ElseIf line.StartsWith("G=") Then
          line = Mid(line, 3)
          CG = line
        ElseIf line.StartsWith("H=") Then
          line = Mid(line, 3)
          CH = line
        ElseIf line.StartsWith("I=") Then
          line = Mid(line, 3)
          CI = line
        ElseIf line.StartsWith("J=") Then
          line = Mid(line, 3)
          CJ = line
        ElseIf line.StartsWith("K=") Then
          line = Mid(line, 3)
          CK = line
        ElseIf line.StartsWith("L=") Then
          line = Mid(line, 3)
          CL = line
        ElseIf line.StartsWith("M=") Then
          line = Mid(line, 3)
          CM = line
        ElseIf line.StartsWith("N=") Then
          line = Mid(line, 3)
          CN = line
        ElseIf line.StartsWith("O=") Then
          line = Mid(line, 3)
          CO = line
        ElseIf line.StartsWith("P=") Then
          line = Mid(line, 3)
          CP = line
        ElseIf line.StartsWith("Q=") Then
          line = Mid(line, 3)
          CQ = line
        ElseIf line.StartsWith("R=") Then
          line = Mid(line, 3)
          CR = line
        ElseIf line.StartsWith("S=") Then
          line = Mid(line, 3)
          CS = line
        ElseIf line.StartsWith("T=") Then
          line = Mid(line, 3)
          CT = line
        ElseIf line.StartsWith("U=") Then
          line = Mid(line, 3)
          CU = line
        ElseIf line.StartsWith("V=") Then
          line = Mid(line, 3)
          CV = line
        ElseIf line.StartsWith("W=") Then
          line = Mid(line, 3)
          CW = line
        ElseIf line.StartsWith("X=") Then
          line = Mid(line, 3)
          CX = line
        ElseIf line.StartsWith("Y=") Then
          line = Mid(line, 3)
          CY = line
        ElseIf line.StartsWith("Z=") Then
          line = Mid(line, 3)
          CZ = line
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
  ''' Returns the string mapped to the character code in Number. Every code from 32 to 126 has a
  ''' case, and so does 166; any other code gets the two-NUL marker. The keyboard loads on first
  ''' use. Because the flag is set only after the load returns, a load that throws leaves the flag
  ''' False, and the next call tries again.
  ''' </summary>
  Public Function AsciiToUrdu(ByVal Number As Integer) As String
    If UrduKeyboardLoaded = False Then
      load_urdu_keyboard()
      UrduKeyboardLoaded = True
    End If

    Try
      ' Case order does not matter because every case label is distinct. For example, Number 98
      ' returns B, which is the "b=" value from the file or the default. Number 48 returns num0.
      Select Case Number

        ' Code 63 is "?". Its field is set by the file key "?=".
        Case 63 : Return questinmark
        Case 65 : Return CA
        Case 66 : Return CB
        Case 67 : Return CC
        Case 68 : Return CD
        Case 69 : Return CE
        Case 70 : Return CF
        Case 71 : Return CG
        Case 72 : Return CH
        Case 73 : Return CI
        Case 74 : Return CJ
        Case 75 : Return CK
        Case 76 : Return CL
        Case 77 : Return CM
        Case 78 : Return CN
        Case 79 : Return CO
        Case 80 : Return CP
        Case 81 : Return CQ
        Case 82 : Return CR
        Case 83 : Return CS
        Case 84 : Return CT
        Case 85 : Return CU
        Case 86 : Return CV
        Case 87 : Return CW
        Case 88 : Return CX
        Case 89 : Return CY
        Case 90 : Return CZ
        Case 96 : Return rhymes
        Case 97 : Return A
        Case 98 : Return B
        Case 99 : Return C
        Case 100 : Return D
        Case 101 : Return E
        Case 102 : Return F
        Case 103 : Return G
        Case 104 : Return H
        Case 105 : Return I
        Case 106 : Return J
        Case 107 : Return K
        Case 108 : Return L
        Case 109 : Return M
        Case 110 : Return N
        Case 111 : Return O
        Case 112 : Return P
        Case 113 : Return Q
        Case 114 : Return R
        Case 115 : Return S
        Case 116 : Return T
        Case 117 : Return U
        Case 118 : Return V
        Case 119 : Return W
        Case 120 : Return X
        Case 121 : Return Y
        Case 122 : Return Z
        Case 124 : Return pipesign
        Case 126 : Return tilde
        Case 59 : Return semicollon
        Case 48 : Return num0
        Case 49 : Return num1
        Case 50 : Return num2
        Case 51 : Return num3
        Case 52 : Return num4
        Case 53 : Return num5
        Case 54 : Return num6
        Case 55 : Return num7
        Case 56 : Return num8
        Case 57 : Return num9
        Case 44 : Return comma
        Case 46 : Return dotsign
        Case 58 : Return collon
        Case 34 : Return invertedcommas
        Case 39 : Return apostrophe
        Case 47 : Return backslash
        Case 60 : Return leftangled
        Case 62 : Return rightangled
        Case 92 : Return forwerdslash
        Case 91 : Return squareleft
        Case 93 : Return squareright
        Case 123 : Return leftparenthesis
        Case 125 : Return rightparenthesis
        ' Code 166 returns a fixed literal. No file key can change it.
        Case 166 : Return "¦"
        Case 33 : Return exclmation
        Case 64 : Return at
        Case 35 : Return hash
        Case 36 : Return dollor
        Case 37 : Return percent
        Case 94 : Return caret
        Case 38 : Return ampersand
        Case 42 : Return asterisk
        Case 40 : Return braceleft
        Case 41 : Return braceright
        Case 95 : Return underscore
        Case 43 : Return plus
        Case 45 : Return hyphen
        Case 61 : Return equal
        ' Space is fixed as well. The file parser has no key for it, so it always maps to a single
        ' space.
        Case 32 : Return " "
        ' Codes outside 32 to 126 other than 166 return two NUL characters instead of throwing,
        ' for example 9 or 127. Callers can compare against this value to detect an unmapped code.
        Case Else : Return ChrW(0) & ChrW(0)
      End Select
    Catch ex As Exception
      ' Any exception raised while selecting is rethrown with the message "AsciiToUrdu" and the
      ' original exception as InnerException. The load call sits before the Try, so errors from
      ' reading the file reach the caller without this wrapper.
      Throw New Exception("AsciiToUrdu", ex)
    End Try
  End Function
End Module
