' Defines a call that sends source data with company, state and LobId numbers and returns a Result
' string, remarks and a policy image. Request and Response wrap the data in message contracts
' named TranslateToImage_Request and TranslateToImage_Response. Unlike the other ComparativeRater
' messages, neither data class has serialization callbacks, so strings travel exactly as set.
' Nothing is omitted and arrives as Nothing, while empty or whitespace strings are sent and kept.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ComparativeRater.TranslateToImage
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' With no callback here, an Originator of Nothing is omitted and read back as Nothing. An
    ''' empty string, by contrast, is written as an empty element and read back as an empty string.
    ''' </summary>
    <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
    Private m_Originator As String

    <DataMember(Name:="SourceData", EmitDefaultValue:=False)> _
    Private m_SourceData As String

    ''' <summary>
    ''' Ids left at 0 are omitted and reappear as 0 on the receiving side. This applies to
    ''' CompanyId, StateId and LobId alike.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Private m_CompanyId As Integer

    <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Private m_StateId As Integer

    <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
    Private m_LobId As Integer

    ''' <summary>
    ''' Remarks is the one request member carrying the DataField attribute alongside its DataMember.
    ''' Like the other strings here, it is sent as set.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("remarks")> _
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
    Private m_Remarks As String
#End Region

#Region "Properties"
    Public Property Originator() As String
        Get
            Return m_Originator
        End Get
        Set(value As String)
            m_Originator = value
        End Set
    End Property

    Public Property SourceData() As String
        Get
            Return m_SourceData
        End Get
        Set(value As String)
            m_SourceData = value
        End Set
    End Property

    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            m_CompanyId = value
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            m_StateId = value
        End Set
    End Property

    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(value As Integer)
            m_LobId = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(value As String)
            m_Remarks = value
        End Set
    End Property
#End Region
End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    ''' <summary>
    ''' Receivers can get Nothing here, because no callback replaces a missing Result with an empty
    ''' string.
    ''' </summary>
    <DataMember(Name:="Result", EmitDefaultValue:=False)> _
    Private m_Result As String

    <Diamond.Common.Attributes.DataField("remarks")> _
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
    Private m_Remarks As String

    ''' <summary>
    ''' The image is written only when set. A reply without one deserializes with PolicyImage as
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
    Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
#End Region

#Region "Properties"
    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(value As String)
            m_Result = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(value As String)
            m_Remarks = value
        End Set
    End Property

    Public Property PolicyImage() As Common.Objects.Policy.Image
        Get
            Return m_PolicyImage
        End Get
        Set(value As Common.Objects.Policy.Image)
            m_PolicyImage = value
        End Set
    End Property
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="TranslateToImage_Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="TranslateToImage_Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
