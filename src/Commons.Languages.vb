' Defines a public enumeration of seven language codes in the shared Commons module.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Management

Partial Module Commons

#Region "Public Enumerations"

    ''' <summary>
    ''' Members are numbered from 0 in declared order, so ENG is the default value.
    ''' </summary>
    Public Enum IngAC_LINGUA
        ENG
        ITA
        FRA
        DEU
        ESP
        POR
        RUS
    End Enum
#End Region

End Module
