' Reports the outcome of saving a claim payee change reason through one flag.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimPayeeChangeReason
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' With EmitDefaultValue off, a False result is omitted from the message and reads back as
        ''' False. An unsuccessful save and a response that never set the flag therefore look the
        ''' same to the caller.
        ''' </summary>
        <DataMember(Name:="SaveSuccessful", EmitDefaultValue:=False)>
        Private m_savesuccessful As Boolean

#End Region

#Region " Props "

        ''' <summary>
        ''' SaveSuccessful - True/False depending on the success of the SaveClaimPayeeChangeReason service code.
        ''' </summary>
        Public Property SaveSuccessful() As Boolean
            Get
                Return m_savesuccessful
            End Get
            Set(ByVal value As Boolean)
                m_savesuccessful = value
            End Set
        End Property

#End Region

    End Class
End Namespace
