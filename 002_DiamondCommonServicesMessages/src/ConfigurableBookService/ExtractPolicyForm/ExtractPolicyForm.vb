' Message contracts for the ExtractPolicyForm operation. The request picks a policy image by
' PolicyId and PolicyImageNum, with the same members as the ExtractPolicy request. The response
' adds a Policy.PolicyForms.FormsDataObject alongside the Success flag and the Policy.Image. Each
' data class is wrapped by a Request or Response message contract through RequestBase or
' ResponseBase.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.ExtractPolicyForm
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue False, a PolicyId of 0 is not written and the service reads 0, so
        ''' on the receiving side 0 and absent look the same.
        ''' </summary>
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

    <MessageContract(WrapperName:="ExtractPolicyForm.Request")>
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

        ''' <summary>
        ''' Serialized independently of Image. Either may be Nothing, in which case it is left out
        ''' and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="FormsDataObject", EmitDefaultValue:=False)>
        Private m_FormsDataObject As Policy.PolicyForms.FormsDataObject
        Public Property FormsDataObject As Policy.PolicyForms.FormsDataObject
            Get
                Return m_FormsDataObject
            End Get
            Set(value As Policy.PolicyForms.FormsDataObject)
                m_FormsDataObject = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ExtractPolicyForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
