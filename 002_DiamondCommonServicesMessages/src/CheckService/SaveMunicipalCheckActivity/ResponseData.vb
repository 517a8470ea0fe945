' Response data for saving activity; it declares no fields, so the response base carries the whole
' result.
Imports System.Runtime.Serialization
Namespace CheckService.SaveMunicipalCheckActivity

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
