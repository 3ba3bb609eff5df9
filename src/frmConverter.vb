''' <summary>
''' Turns the whole number typed in txtConvertire into its Italian words and shows them in
''' lblConvertito. The button handler checks the text, then passes it to int_to_string.
''' int_to_string splits the number into three-digit groups from the right, spells out each group
''' and joins it to the group's scale word. A text beyond the range of a Long is still answered, by
''' converting Long's bound at the same end. Each conversion sets the wait cursor and beeps while it
''' works.
''' </summary>
Public Class frmConverter

    ''' <summary>
    ''' Parses with the invariant culture and NumberStyles.Any, so signs, decimal points, exponents
    ''' and comma thousand separators all pass. It only tells whether the text is a number, not
    ''' whether it is whole or fits in a Long.
    ''' </summary>
    Private Shared Function IsNumeric(ByVal Expression As Object) As Boolean
        Dim numero As Double
        Return Double.TryParse(Convert.ToString(Expression), System.Globalization.NumberStyles.Any, _
                               System.Globalization.NumberFormatInfo.InvariantInfo, numero)
    End Function

    ''' <summary>
    ''' centOOttanta picks "centoottanta" over "centottanta" for hundreds followed by tens 8; range
    ''' errors come back as message text rather than exceptions.
    ''' </summary>
    Private Function int_to_string(ByVal num As Long, Optional ByVal centOOttanta As Boolean = False) As String
        ' Every Return below resets the cursor to Default first.
        Me.Cursor = Cursors.WaitCursor
        Dim cifre As String = num.ToString
        Dim tre_cifre(2), risultato As String
        Dim i, gruppo, due_cifre As Integer
        Dim prefisso(2) As String
        Dim unita(), decine_da10a19(), decine_10a90(), centinaia() As String
        Dim moltiplicatori(1, 5) As String

        risultato = ""
        gruppo = 0
        ' Definizione delle variabili poste sotto forma di array
        unita = New String() {"", "uno", "due", "tre", "quattro", _
                                    "cinque", "sei", "sette", "otto", "nove"}
        ' Some teens reuse unit words, e.g. unita(3) + "dici" gives "tredici".
        decine_da10a19 = New String() {"dieci", "undici", "dodici", unita(3) + "dici", "quattordici", _
                                              "quindici", "sedici", "dicias" + unita(7), "dici" + unita(8), "dician" + unita(9)}
        decine_10a90 = New String() {"", decine_da10a19(0), "venti", unita(3) + "nta", "quaranta", _
                                       "cinquanta", "sessanta", "settanta", "ottanta", "novanta"}
        centinaia = New String() {"cent", "cento"}
        moltiplicatori(0, 0) = ""                       'cento
        moltiplicatori(0, 1) = "mille"                 '100 +1 zero = mille
        moltiplicatori(0, 2) = "milione"               '1000.000 +6 zeri = milione
        moltiplicatori(0, 3) = "miliardo"              '1000.000.000 +9 zeri = miliardi
        moltiplicatori(0, 4) = "bilione"               '1000.000.000.000 +12 zeri = bilione 
        moltiplicatori(0, 5) = "biliardo"              '1000.000.000.000.000 +15 zeri = biliardo
        moltiplicatori(1, 0) = ""
        moltiplicatori(1, 1) = "mila"
        moltiplicatori(1, 2) = "milioni"
        moltiplicatori(1, 3) = "miliardi"
        moltiplicatori(1, 4) = "bilioni"
        moltiplicatori(1, 5) = "biliardi"

        ' Verifica se il numero da convertire rientri tra quelli trattati dal programma
        Dim valore_massimo_applicabile As Long = 999999999999999999

        ' The cap is 18 digits, six groups, matching the six columns of moltiplicatori.
        If num < 0 Then
            Console.Beep(2000, 100)
            Me.Cursor = Cursors.Default
            Return "Minimo 0!"
        ElseIf num > valore_massimo_applicabile Then
            Console.Beep(2000, 100)
            Me.Cursor = Cursors.Default
            Return "Massimo " & valore_massimo_applicabile & "!"
        ElseIf num = 0 Then
            ' Answered here because the loop skips all-zero groups and would return an empty
            ' string.
            Me.Cursor = Cursors.Default
            Return "zero"
        End If

        ' Left-pads to a multiple of three digits, e.g. 1234 becomes "001234".
        Select Case cifre.Length Mod 3
            Case 1
                cifre = "00" & num.ToString
            Case 2
                cifre = "0" & num.ToString
            Case Else
                cifre = num.ToString
        End Select

        i = cifre.Length
        ' Walks groups from the right: for "001234", group 0 is "234", group 1 is "001", then
        ' (2+1)*3 > 6 ends the loop.
        Do While (gruppo + 1) * 3 <= i
            Dim gruppo_x_cifre As String = Mid(cifre, i - (gruppo + 1) * 3 + 1, 3)
            Dim n As Integer = gruppo_x_cifre
            tre_cifre(0) = Mid(gruppo_x_cifre, 1, 1)
            tre_cifre(1) = Mid(gruppo_x_cifre, 2, 1)
            tre_cifre(2) = Mid(gruppo_x_cifre, 3, 1)
            ' An all-zero group adds nothing but still advances gruppo, so 1000000 still gets
            ' "milione".
            If Not n = 0 Then
                due_cifre = CInt(tre_cifre(1)) * 10 + CInt(tre_cifre(2))
                ' Traduzione delle prime due cifre
                If due_cifre < 10 Then
                    prefisso(2) = unita(tre_cifre(2))
                    prefisso(1) = ""
                ElseIf due_cifre < 20 Then
                    prefisso(2) = ""
                    prefisso(1) = decine_da10a19(due_cifre - 10)
                Else
                    ' The accent is kept only in the last group: 23 gives "ventitrè", but 23000
                    ' gives "ventitremila".
                    If gruppo = 0 And tre_cifre(2) = 3 Then
                        prefisso(2) = "trè"
                    Else
                        prefisso(2) = unita(tre_cifre(2))
                    End If
                    ' Before unit 1 or 8 the tens word drops its last vowel: 21 gives "vent"+"uno"
                    ' = "ventuno", 38 gives "trentotto".
                    If tre_cifre(2) = 1 Or tre_cifre(2) = 8 Then
                        prefisso(1) = Mid(decine_10a90(tre_cifre(1)), 1, decine_10a90(tre_cifre(1)).Length - 1)
                    Else
                        prefisso(1) = decine_10a90(tre_cifre(1))
                    End If
                End If

                ' Traduzione della cifra del gruppo delle centinaia
                Dim c As Byte
                If tre_cifre(0) = 0 Then
                    prefisso(0) = ""
                Else
                    ' And binds tighter than Or, so "cent" is used for tens 8 when centOOttanta is
                    ' False, or for a group ending in 08 (108 gives "centotto").
                    If centOOttanta = False And tre_cifre(1) = 8 Or tre_cifre(1) = 0 And tre_cifre(2) = 8 Then
                        c = 0
                    Else
                        c = 1
                    End If
                    ' A hundreds digit of 1 takes no "uno": 100 is "cento", 200 is "duecento".
                    If Not tre_cifre(0) = 1 Then
                        prefisso(0) = unita(tre_cifre(0)) & centinaia(c)
                    Else
                        prefisso(0) = centinaia(c)
                    End If
                End If
                ' Unione delle parti tradotte in lettere
                If n = 1 And (Not gruppo = 0) Then
                    ' A group equal to 1 uses the singular: "mille" for thousands, "un" plus the
                    ' word above, e.g. "unmilione".
                    If gruppo >= 2 Then
                        risultato = "un" & moltiplicatori(0, gruppo) & risultato
                    Else
                        risultato = moltiplicatori(0, gruppo) & risultato
                    End If
                Else
                    ' Other groups take the plural scale word: 2000 gives "due"+"mila" =
                    ' "duemila".
                    risultato = prefisso(0) & prefisso(1) & prefisso(2) & moltiplicatori(1, gruppo) & risultato
                End If
            End If
            gruppo += 1
            ' One beep per group, each 10 ms longer than the last.
            Console.Beep(500, 100 + gruppo * 10)
        Loop
        Console.Beep(1000, 100)
        Console.Beep(2000, 100)
        Me.Cursor = Cursors.Default
        Return risultato
    End Function

    Private Sub btnConverti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConverti.Click
        If IsNumeric(txtConvertire.Text) = True Then
            Try
                ' The text is converted to Long on the way in; that conversion raises the
                ' OverflowException caught below.
                lblConvertito.Text = int_to_string(txtConvertire.Text)
            Catch ex As OverflowException
                ' A number beyond a Long gets the answer of the Long at the same end.
                lblConvertito.Text = int_to_string(Math.Sign(CDbl(txtConvertire.Text)) * Long.MaxValue)
            End Try
        Else
            lblConvertito.Text = "Non lasciare vuoto e non inserire lettere!"
            Console.Beep(2000, 100)
        End If
    End Sub


End Class
