Imports SytaVan

Public Class FRMMGTERMTest

    Private Function Apri(ByVal amb As Ambiente) As FRMMGTERM
        Return amb.Apri(Of FRMMGTERM)(New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
    End Function

    <Fact>
    Public Sub Apertura_MostraPredefinitoConIValoriDelDesigner()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM = Apri(amb)
            Assert.Equal("(Predefinito)", frm.cbImpostaFile.Text)
            Assert.True(frm.opFixed.Checked)
            Assert.True(frm.ckDescrizione.Checked)
            Assert.Equal("1", frm.edArtDa.Text)
            Assert.False(frm.edPosArt.Enabled)
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

End Class
