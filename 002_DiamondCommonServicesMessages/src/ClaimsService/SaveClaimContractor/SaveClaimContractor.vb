' Declares the SaveClaimContractor messages. The request carries one Contractor object, and the
' response returns a Success flag with a Contractor object. Response binds to the class spelled
' Responsedata, the response data type declared below.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Namespace ClaimsService.SaveClaimContractor
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' The initializer gives a request built with New a blank Contractor to fill. It does not
        ''' run when the serializer reads a message, so a request whose Contractor was set to
        ''' Nothing, and therefore omitted, arrives with Nothing.
        ''' </summary>
        <DataMember(Name:="Contractor", EmitDefaultValue:=False)> _
        Private m_Contractor As Contractor = New Contractor

#End Region

#Region "Properties"

        Public Property Contractor As Contractor
            Get
                Return m_Contractor
            End Get
            Set(value As Contractor)
                m_Contractor = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class Responsedata
        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"
        ''' <summary>
        ''' False is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' As in the request, the new Contractor exists only on objects built with New. A received
        ''' response without this member holds Nothing.
        ''' </summary>
        <DataMember(Name:="Contractor", EmitDefaultValue:=False)> _
        Private m_Contractor As Contractor = New Contractor
#End Region

#Region "Properties"
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property Contractor As Contractor
            Get
                Return m_Contractor
            End Get
            Set(value As Contractor)
                m_Contractor = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="SaveClaimContractor.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="SaveClaimContractor.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of Responsedata)
    End Class
End Namespace
