''' <summary>
''' Drives frmConverter the way a user would: every case goes through Converti, which opens a new
''' form, types the input, clicks convert and reads the label, so each case starts from fresh form
''' state.
''' </summary>
Public Class ConversioneTest

    ' Scrive il testo in txtConvertire, preme btnConverti e legge la risposta in lblConvertito.
    Private Shared Function Converti(ByVal testo As String) As String
        Using modulo As New frmConverter
            ' The form is shown first because PerformClick raises Click only when the button is
            ' visible.
            modulo.Show()
            ' The string indexer searches only the form's direct child controls, and a missing
            ' name yields Nothing.
            modulo.Controls("txtConvertire").Text = testo
            CType(modulo.Controls("btnConverti"), Button).PerformClick()
            Return modulo.Controls("lblConvertito").Text
        End Using
    End Function

    <Fact>
    Public Sub ConverteUnNumeroInParole()
        Assert.Equal("milleduecentotrentaquattro", Converti("1234"))
    End Sub

    <Theory>
    <InlineData("21", "ventuno")>
    <InlineData("88", "ottantotto")>
    <InlineData("108", "centotto")>
    <InlineData("180", "centottanta")>
    <InlineData("23023", "ventitremilaventitrè")>
    <InlineData("1001001", "unmilionemilleuno")>
    <InlineData("0", "zero")>
    <InlineData("999999999999999999", "novecentonovantanovebiliardinovecentonovantanovebilioninovecentonovantanovemiliardinovecentonovantanovemilioninovecentonovantanovemilanovecentonovantanove")>
    Public Sub RegoleDelleParole(ByVal numero As String, ByVal parole As String)
        Assert.Equal(parole, Converti(numero))
    End Sub

    ''' <summary>
    ''' The expected answers for 1e18 and ±1e19 require scientific notation to be read as a number
    ''' rather than as letters, with 1e18 being one above the inclusive maximum.
    ''' </summary>
    <Theory>
    <InlineData("", "Non lasciare vuoto e non inserire lettere!")>
    <InlineData("abc", "Non lasciare vuoto e non inserire lettere!")>
    <InlineData("-1", "Minimo 0!")>
    <InlineData("1e18", "Massimo 999999999999999999!")>
    <InlineData("1e19", "Massimo 999999999999999999!")>
    <InlineData("-1e19", "Minimo 0!")>
    Public Sub RisposteDiErrore(ByVal testo As String, ByVal risposta As String)
        Assert.Equal(risposta, Converti(testo))
    End Sub

End Class
