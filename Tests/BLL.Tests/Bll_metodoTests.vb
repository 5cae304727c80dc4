''' <summary>
''' Pins two Bll_metodo helpers. txt cuts or right-pads with spaces to the given length, treating
''' Nothing as empty, so length 3 gives three spaces. encriptar is repeatable, case-sensitive and
''' gives one digest for both "" and Nothing.
''' </summary>
Public Class Bll_metodoTests

    <Fact>
    Public Sub Txt_corta_rellena_y_toma_Nothing_como_vacio()
        Assert.Equal("o", Bll_metodo.txt("on", 1))
        Assert.Equal("ab  ", Bll_metodo.txt("ab", 4))
        Assert.Equal("abc", Bll_metodo.txt("abc", 3))
        Assert.Equal("   ", Bll_metodo.txt(Nothing, 3))
    End Sub

    <Fact>
    Public Sub Encriptar_da_siempre_lo_mismo_y_es_la_clave_guardada_del_administrador()
        ' db/seed.sql holds encriptar("admin"); sign-in compares clave = encriptar(typed).
        Assert.Equal("8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918", Bll_metodo.encriptar("admin"))
        Assert.Equal(Bll_metodo.encriptar("a@b.cl"), Bll_metodo.encriptar("a@b.cl"))
        Assert.NotEqual(Bll_metodo.encriptar("a@b.cl"), Bll_metodo.encriptar("A@b.cl"))
        Assert.Equal(Bll_metodo.encriptar(""), Bll_metodo.encriptar(Nothing))
    End Sub
End Class
