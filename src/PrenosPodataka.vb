Namespace PrenosPodataka

    Public NotInheritable Class PregledMerenja
        ' Pregledi sa uslovom (2-6) i bez uslova (1, 7-10) imaju iste brojeve kao u frmMerenjePregled.
        Public Enum eVrstaPregleda
            ManualUpisano = 1
            PoVozacu = 2
            PoRobi = 3
            PoTipuGroba = 4
            PoArtiklu = 5
            PoRegistraciji = 6
            PoTipuMerenja = 7
            PoVremenu = 8
            PoGrupi = 9
        End Enum
    End Class

End Namespace
