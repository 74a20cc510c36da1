Imports FRM_InviaArchivi.EshareLicenza

' DS_Product_Key (src/EshareLicenza): rows found again by key, before and after WriteXml/ReadXml.
Public Class DS_Product_KeyTests

    <Fact>
    Sub Licenza_e_modulo_ritrovati_per_chiave_anche_dopo_WriteXml_ReadXml()
        ' One licence row and one module row are written with their schema and read into a new
        ' dataset. The same checks then run on both datasets, so any loss in the round trip shows.
        Dim ds As New DS_Product_Key()
        Dim licenza As DS_Product_Key.CO_CLIFOR_CRM_LICENZARow = ds.CO_CLIFOR_CRM_LICENZA.NewCO_CLIFOR_CRM_LICENZARow()
        licenza.cod_anagra = "C001"
        licenza.productkey = "ABCD-1234"
        licenza.Data_scadenza_licenza = New Date(2027, 6, 30)
        ds.CO_CLIFOR_CRM_LICENZA.AddCO_CLIFOR_CRM_LICENZARow(licenza)
        ds.CO_CLIFOR_CRM_MODULI.AddCO_CLIFOR_CRM_MODULIRow(7, "C001", "ESHARE", "Invio archivi", New Date(2027, 1, 31))

        Dim xml As New MemoryStream()
        ds.WriteXml(xml, Data.XmlWriteMode.WriteSchema)
        ' The stream is rewound so ReadXml starts from the beginning rather than from where
        ' WriteXml stopped.
        xml.Position = 0
        Dim letto As New DS_Product_Key()
        letto.ReadXml(xml)

        For Each d As DS_Product_Key In {ds, letto}
            Dim l As DS_Product_Key.CO_CLIFOR_CRM_LICENZARow = d.CO_CLIFOR_CRM_LICENZA.FindBycod_anagra("C001")
            Assert.Equal("ABCD-1234", l.productkey)
            Assert.Equal(New Date(2027, 6, 30), l.Data_scadenza_licenza)
            ' Num_utenti was never set, so it must come back null and not as a default value.
            Assert.True(l.IsNum_utentiNull())
            Dim m As DS_Product_Key.CO_CLIFOR_CRM_MODULIRow = d.CO_CLIFOR_CRM_MODULI.FindByid(7)
            Assert.Equal("ESHARE", m.NomeModulo)
            Assert.Equal(New Date(2027, 1, 31), m.ScadenzaModulo)
            ' A key with no row gives Nothing rather than an exception.
            Assert.Null(d.CO_CLIFOR_CRM_LICENZA.FindBycod_anagra("C002"))
        Next
    End Sub

End Class
