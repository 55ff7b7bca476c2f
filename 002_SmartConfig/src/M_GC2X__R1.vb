Partial Module M_GC2X__R1

#Region "Public Definitions"

    '*******************************************
    '********   Public Variables   ****************
    '*******************************************

    Friend Const NumberOfAuxiliaryStings As Integer = 21

#End Region

#Region "Private Definitions"
    '*******************************************
    '********   Private Variables   ****************
    '*******************************************

#End Region

#Region "Private Subs"
#End Region

#Region "Public Subs"
#End Region

#Region "Controls Functions"

#End Region

#Region "Private Functions"

#End Region

#Region "Public Functions"


#End Region

#Region "Base Functions"


#End Region

End Module
