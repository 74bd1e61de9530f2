''' <summary>
''' Exposes one program-wide frmFindPoly reference that any code can reach.
''' </summary>
Module Module1

    ''' <summary>
    ''' Holds Nothing until some code assigns a form to it.
    ''' </summary>
    Public F1 As frmFindPoly

End Module
