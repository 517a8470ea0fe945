' Sends the key of one policy image (policy id, image number and version id) and returns a success
' flag with a collection of policy form views. RequestData and ResponseData are DataContract
' bodies carried inside the Request and Response message contracts, which take their envelope from
' RequestBase and ResponseBase. Every data member has EmitDefaultValue False, so a zero, a False
' or a Nothing is dropped from the XML. The other side then reads the type default, because the
' DataContractSerializer does not run field initializers when it builds an object.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.AttachForms

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written at all, so the receiver cannot tell an explicit 0 from a
        ''' missing id. The same holds for the image number and version id below.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)> _
          Private m_PolicyImageNumber As Integer
        Public Property PolicyImageNumber As Integer
            Get
                Return m_PolicyImageNumber
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNumber = Value
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer
        Public Property VersionId As Integer
            Get

                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Objects.Policy.PolicyForms.PolicyFormView))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a reply that lacks this element reads as unsuccessful.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessful = Value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is "Image", not "Forms". Anything that reads the raw XML must look for an
        ''' Image element to find the form collection.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Forms As Objects.InsCollection(Of Objects.Policy.PolicyForms.PolicyFormView)
        Public Property Forms As Objects.InsCollection(Of Objects.Policy.PolicyForms.PolicyFormView)
            Get
                Return m_Forms
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.Policy.PolicyForms.PolicyFormView))
                m_Forms = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="AttachForms.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AttachForms.Response")> _
      Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
