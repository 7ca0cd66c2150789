Imports Permisos

Public Class CajaTests
    Inherits Base

    Private Function AbrirCaja() As frmPermisosCaja
        Dim caja = frmPermisosCaja.Instance(Conexion()._conexion, Disco, Proc, "")
        caja.Show()
        Return caja
    End Function

    <Fact>
    Public Sub MuestraLosValoresGuardados()
        Conexion().GrabacionBD("UPDATE permisos SET pedir_comensales = 'S', cortes_programados = 'S', ticket_app = 'Si', barra_separada = 'No'")

        Dim caja = AbrirCaja()

        Assert.True(caja.BtnOnOffComensales.Valor)
        Assert.True(caja.BtnCortePrograma.Valor)
        Assert.False(caja.BtnOnOffVentasSinStock.Valor)
        Assert.Equal(Foco, caja.btnTicket2.BackColor)
        Assert.NotEqual(Foco, caja.btnTicket1.BackColor)
        Assert.Equal(Foco, caja.btnBarra3.BackColor)
        Assert.Equal(Foco, caja.btnPreticket1.BackColor)
    End Sub

    <Fact>
    Public Sub LasOpcionesConLicenciaSiguenOcultas()
        Dim caja = AbrirCaja()

        Assert.False(caja.btnActivarPTelefonico.Visible)
        Assert.False(caja.lblPReservas.Visible)
        Assert.True(caja.BtnOnOffComensales.Visible)
    End Sub
End Class
