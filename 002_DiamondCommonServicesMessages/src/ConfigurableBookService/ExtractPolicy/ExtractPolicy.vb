' Carries the ExtractPolicy operation: the request names a policy by PolicyId and PolicyImageNum,
' and the response returns a Success flag and a Policy.Image. Each data class is wrapped in a
' Request or Response message class whose WrapperName fixes the body element name. With
' EmitDefaultValue False, an id or image number of 0 is not sent and reads back as 0. A Success of
' False or an Image of Nothing is likewise left out.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.ExtractPolicy
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ExtractPolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' When no image is set, this member is omitted from the response and the receiver sees
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Policy.Image
        Public Property Image As Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Policy.Image)
                m_Image = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ExtractPolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
