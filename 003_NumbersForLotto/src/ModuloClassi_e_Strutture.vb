''' <summary>
''' Groups class declarations; its single class, EstrazioneSimulata, declares no members.
''' </summary>
Module ModuloClassi_e_Strutture

#Region "Classi"

    Class EstrazioneSimulata

    End Class
#End Region
End Module
