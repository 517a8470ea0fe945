' Messages for saving one ClaimPayeePhrase, wrapped as Save.Request and Save.Response, with the
' response reporting only SaveSuccessful. The Imports brings in the shared members of
' DataContractAttribute, while the attributes below are still written with their full names.
Imports System.Runtime.Serialization.DataContractAttribute

Namespace ClaimsService.SaveClaimPayeePhrase
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A new request holds an empty ClaimPayeePhrase, which is sent unless the caller replaces
        ''' it with Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeePhrase", EmitDefaultValue:=False)> _
        Private m_claimpayeephrase As Common.Objects.Administration.ClaimPayeePhrase = New Common.Objects.Administration.ClaimPayeePhrase


        Public Property ClaimPayeePhrase() As Common.Objects.Administration.ClaimPayeePhrase
            Get
                Return m_claimpayeephrase
            End Get
            Set(value As Common.Objects.Administration.ClaimPayeePhrase)
                m_claimpayeephrase = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when False, so a receiver treats a missing element the same as an unsuccessful
        ''' save.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SaveSuccessful", EmitDefaultValue:=False)> _
        Private m_SaveSuccessful As Boolean

        Public Property SaveSuccessful() As Boolean
            Get
                Return m_SaveSuccessful
            End Get
            Set(value As Boolean)
                m_SaveSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Save.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Save.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
