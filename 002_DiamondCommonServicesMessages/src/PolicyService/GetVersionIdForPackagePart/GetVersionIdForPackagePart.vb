' Defines the request and response messages for looking up a version id from a policy id, a policy
' image number and a package part number. Request and Response pair the data classes with the
' wrapper names GetVersionIdForPackagePart.Request and GetVersionIdForPackagePart.Response. The
' reply carries only the VersionId. Each integer member is omitted from the payload when it is 0
' and reads back as 0 when absent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.GetVersionIdForPackagePart
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A zero in any of the three request integers is dropped from the wire, so the service
        ''' receives 0 for an unset field and for an explicit 0 alike.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="PackPartNum", EmitDefaultValue:=False)>
        Private m_PackPartNum As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property PackPartNum() As Integer
            Get
                Return m_PackPartNum
            End Get
            Set(ByVal value As Integer)
                m_PackPartNum = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A VersionId of 0 is not written, and a reply without the element deserializes to 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetVersionIdForPackagePart.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetVersionIdForPackagePart.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
