''' <summary>
''' Shared fields hold three Form references, each Nothing until assigned.
''' </summary>
Public Class AllForms
#Region "Variables"
    Public Shared FrmEZNifConvert As Form
    Public Shared FrmFolderConvert As Form
    Public Shared FrmListConvert As Form
#End Region
End Class
