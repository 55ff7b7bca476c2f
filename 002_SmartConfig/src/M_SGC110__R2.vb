#Region "IMPORTS"

Imports System.Linq.Enumerable

#End Region 'IMPORTS

Partial Module M_SGC110__R2

#Region "CONSTANTS"

    ''' <summary>
    ''' Fixed number of auxiliary strings this controller model's configuration supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10 'Definition

#End Region 'CONSTANTS

End Module 'M_SGC110__R2
