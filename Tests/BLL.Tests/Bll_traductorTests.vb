''' <summary>
''' Checks Bll_traductor's lookups from codes to labels, each table with its own format ("33:
''' Factura Electrónica" for document types, "5 - Traslados internos" for IndT), and that an unknown
''' code comes back unchanged. Matching is on the exact text, so "033" and " 33" stay as given, and
''' Nothing gives Nothing.
''' </summary>
Public Class Bll_traductorTests

    <Fact>
    Public Sub Las_etiquetas_de_cada_tabla()
        Assert.Equal("33: Factura Electrónica", Bll_traductor.ObtieneTipoDTE("33"))
        Assert.Equal("61: Nota de Crédito Electrónica", Bll_traductor.ObtieneTipoDTE("61"))
        Assert.Equal("1: Anula Documento de Referencia", Bll_traductor.ObtieneTipoREF("1"))
        Assert.Equal("2: Crédito", Bll_traductor.ObtieneTipoFP("2"))
        Assert.Equal("5 - Traslados internos", Bll_traductor.ObtieneTipoIndT("5"))
    End Sub

    <Fact>
    Public Sub Los_codigos_desconocidos_vuelven_tal_cual()
        Assert.Equal("033", Bll_traductor.ObtieneTipoDTE("033"))
        Assert.Equal(" 33", Bll_traductor.ObtieneTipoDTE(" 33"))
        Assert.Null(Bll_traductor.ObtieneTipoDTE(Nothing))
        Assert.Equal("4", Bll_traductor.ObtieneTipoREF("4"))
        Assert.Equal("0", Bll_traductor.ObtieneTipoFP("0"))
        Assert.Equal("11", Bll_traductor.ObtieneTipoIndT("11"))
        Assert.Equal("Mi Empresa SpA", Bll_traductor.ObtieneRznSocial("Mi Empresa SpA"))
    End Sub
End Class
