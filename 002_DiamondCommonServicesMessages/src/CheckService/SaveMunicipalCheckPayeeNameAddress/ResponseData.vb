' Response data for saving a payee's name and address; it declares no fields beyond the response
' base.
Imports System.Runtime.Serialization
Namespace CheckService.SaveMunicipalCheckPayeeNameAddress

    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

            MyBase.New()

        End Sub

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
