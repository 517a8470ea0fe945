' Defines the WCF message contracts to fetch one agency by its code: RequestData carries Code, and
' ResponseData returns the matching AgencyData in Agency. The request's serialization hooks keep a
' blank Code out of the message. They also leave Code as String.Empty rather than Nothing after
' any serialization pass.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace LookupService.GetAgencyDataForCode
#Region " RequestData "
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Code "
        ' Specifies the code for which we are searching
        <DataMember(Name:="Code", EmitDefaultValue:=False)> Dim m_Code As String
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace codes become Nothing so that EmitDefaultValue drops them, which
            ' means "", " " and Nothing all travel the same way.
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing, so the sender's field holds String.Empty instead of the
            ' Nothing set before writing. A code such as " " is not restored.
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A request received without Code gets String.Empty, so service code never sees
            ' Nothing in this field.
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
#End Region

    End Class
#End Region

#Region " ResponseData "
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Agency "
        ' The results of the search
        <DataMember(Name:="Agency", EmitDefaultValue:=False)> Dim m_Agency As AgencyData
        Public Property Agency() As AgencyData
            Get
                Return m_Agency
            End Get
            Set(ByVal value As AgencyData)
                m_Agency = value
            End Set
        End Property
#End Region

    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="GetAgencyDataForCode.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class
#End Region

#Region " Response "
    <MessageContract(WrapperName:="GetAgencyDataForCode.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
#End Region

End Namespace
