Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.LoadDefaultUmbrellaCoveragePlan

#Region " RequestData "

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Properties "

        ''' <summary>
        ''' A CoveragePlanID of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="CoveragePlanID", EmitDefaultValue:=False)>
        Private m_CoveragePlanID As Integer

        ''' <summary>
        ''' A VersionID of 0 is likewise omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
        Private m_VersionID As Integer

        ''' <summary>
        ''' The gets and sets the coverageplan Id for which the coverageplan is  accessed 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property CoveragePlanID As Integer
            Get
                Return m_CoveragePlanID
            End Get
            Set(value As Integer)
                m_CoveragePlanID = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets the version Id to query coverage plan for
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property VersionID As Integer
            Get
                Return m_VersionID
            End Get
            Set(value As Integer)
                m_VersionID = value
            End Set
        End Property

#End Region

#Region "Member Variable"

        ''' <summary>
        ''' Member Variable for Image object 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_Image As New Image

#End Region

#Region "Properties(public)"

        ''' <summary>
        ''' Gets and sets the policyimage object 
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PolicyImage As Image
            Get
                ' The New Image initializer runs only when this object is built in code;
                ' DataContractSerializer does not run it while deserializing, so after a message
                ' without PolicyImage this returns Nothing.
                Return m_Image
            End Get
            Set(value As Image)
                ' Setting Nothing causes the PolicyImage element to be left out of the message.
                m_Image = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' Response  data class to return  requested object(s)  
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    <KnownType(GetType(Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variable"

        ''' <summary>
        ''' Member Variable for Image object
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_Image As New Image

#End Region

#Region " Properties "

        ''' <summary>
        ''' Gets and sets the Policy Image corresponding to the requested coverage plan 
        ''' </summary>
        ''' <value></value>
        ''' <returns>A policyimage object</returns>
        ''' <remarks></remarks>
        Public Property PolicyImage As Image
            Get
                ' The wire name is PolicyImage, not the field name; as in the request, the New
                ' Image initializer does not run on deserialization, so this can be Nothing on the
                ' receiving side.
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request "

    ''' <summary>
    ''' Request message wrapper class for specific business object request.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadDefaultUmbrellaCoveragePlan.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' The wrapper name is part of the wire contract and must match what clients send and expect.
    ''' </summary>
    <MessageContract(WrapperName:="LoadDefaultUmbrellaCoveragePlan.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
