Namespace ObredexCommon.Obredex.Enums.Design
    ''' <summary>The modules whose print designs FrmListDizaynTip lists.</summary>
    Public Enum Moduller
        Is_Basvuru
    End Enum
End Namespace
