#Region "IMPORTS"

Imports System.Linq.Enumerable

#End Region 'IMPORTS

Partial Module M_SGC110__R2
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_SGC110_R2() As String = CType(M_SGC110__R3.DigitalInputSources_SGC110_R3.Clone(), String())
    Friend DigitalOutputSources_SGC110_R2() As String = CType(M_SGC110__R3.DigitalOutputSources_SGC110_R3.Clone(), String())
    Friend EventLogArray_SGC110_R2() As String = CType(M_SGC110__R3.EventLogArray_SGC110_R3.Clone(), String())


#Region "CONSTANTS"

    ''' <summary>
    ''' Fixed number of auxiliary strings this controller model's configuration supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10 'Definition

#End Region 'CONSTANTS

End Module 'M_SGC110__R2
