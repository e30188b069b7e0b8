''' <summary>
''' Checks that Letras writes each amount as upper-case Spanish words, followed by the cents as a
''' two-digit fraction over 100. The cases cover zero, teens, tens joined with Y, hundreds,
''' thousands and millions.
''' </summary>
Public Class ModgenTests
    <Theory>
    <InlineData(0.0, "CERO CON 00/100")>
    <InlineData(7.05, "SIETE CON 05/100")>
    <InlineData(15, "QUINCE CON 00/100")>
    <InlineData(21, "VEINTIUNO CON 00/100")>
    <InlineData(99.99, "NOVENTA Y NUEVE CON 99/100")>
    <InlineData(100, "CIEN CON 00/100")>
    <InlineData(115, "CIENTO QUINCE CON 00/100")>
    <InlineData(1250.5, "MIL DOSCIENTOS CINCUENTA CON 50/100")>
    <InlineData(21000, "VEINTIUN MIL CON 00/100")>
    <InlineData(1000000, "UN MILLON CON 00/100")>
    <InlineData(3500000.1, "TRES MILLONES QUINIENTOS MIL CON 10/100")>
    Public Sub LetrasEscribeElImporteEnPalabras(importe As Double, esperado As String)
        Assert.Equal(esperado, Letras(importe))
    End Sub
End Class
