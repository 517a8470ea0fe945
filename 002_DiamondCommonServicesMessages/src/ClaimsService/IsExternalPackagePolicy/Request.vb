' Defines the message pair for a claims-service call that takes a policy number and loss date. It
' answers whether the policy is a package policy and returns a map of integer keys to strings.
' RequestData and ResponseData hold the values, and Request and Response wrap them as message
' contracts through the generic bases. None of the classes does work beyond storing values.
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects

Namespace ClaimsService.IsExternalPackagePolicy
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No EmitDefaultValue setting is given, so the default of True applies and a Nothing
        ''' policy number is still written, as an explicit nil element.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyNumber")> _
        Private m_PolicyNumber As String
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Private m_LossDate As InsDateTime
        Public Property LossDate() As InsDateTime
            Get
                Return Me.m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.m_LossDate = value
            End Set
        End Property

    End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()> _
    <Runtime.Serialization.KnownType(GetType([Payee]))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so the client cannot tell an explicit False from a value that was
        ''' never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IsPackagePolicy", EmitDefaultValue:=False)> _
        Private m_IsPackagePolicy As Boolean
        Public Property IsPackagePolicy() As Boolean
            Get
                Return m_IsPackagePolicy
            End Get
            Set(ByVal value As Boolean)
                m_IsPackagePolicy = value
            End Set
        End Property

        ''' <summary>
        ''' When left Nothing, the dictionary is dropped and the client receives Nothing, so check
        ''' it before reading entries.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Lobs", EmitDefaultValue:=False)> _
        Private m_Lobs As Dictionary(Of Integer, String)
        Public Property Lobs() As Dictionary(Of Integer, String)
            Get
                Return m_Lobs
            End Get
            Set(ByVal value As Dictionary(Of Integer, String))
                m_Lobs = value
            End Set
        End Property

    End Class

    ''' <remarks>CS1059</remarks>
    <System.ServiceModel.MessageContract(WrapperName:="IsExternalPackagePolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <remarks>CS1060</remarks>
    <System.ServiceModel.MessageContract(WrapperName:="IsExternalPackagePolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
