Imports Permisos

Public Class BtnOnOffTests
    <Fact>
    Public Sub UnClicCambiaElValorYLoAvisaPeroElCodigoSoloLoCambia()
        Dim interruptor As New btnOnOff()
        Dim avisos As New List(Of Boolean)
        AddHandler interruptor.CambiaValor, Sub() avisos.Add(interruptor.Valor)

        ' Setting Valor in code raises no CambiaValor, while each click both flips the value and
        ' raises it: True, then False, then True, which gives avisos {False, True}.
        interruptor.Valor = True
        Clic(interruptor)
        Clic(interruptor)

        Assert.Equal({False, True}, avisos)
    End Sub
End Class
