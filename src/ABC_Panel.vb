''' <summary>
''' Only an empty designer region is declared in this class body.
''' </summary>
Public Class ABC_Panel

#Region " Windows Form Designer generated code "

#End Region
End Class
