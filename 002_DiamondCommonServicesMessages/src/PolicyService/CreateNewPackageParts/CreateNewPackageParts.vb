' Sends a policy image key, a list of package part type ids and a save switch, and returns a
' collection of PackagePart objects with a DiamondValidation object. RequestData and ResponseData
' are DataContract bodies that Request and Response carry through RequestBase and ResponseBase
' under the wrapper names shown. Every member has EmitDefaultValue False, so zeros, False and
' Nothing are not written. The receiver gets the type default for each one, since the serializer
' does not run constructors or initializers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace PolicyService.CreateNewPackageParts
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing array is left out of the XML and arrives as Nothing. An empty array is not the
        ''' default value, so it is still written and arrives as an empty array.
        ''' </summary>
        <DataMember(Name:="PackagePartTypeIds", EmitDefaultValue:=False)> Private m_PackagePartTypeIds As Integer()
        Public Property PackagePartTypeIds As Integer()
            Get
                Return m_PackagePartTypeIds
            End Get
            Set(ByVal Value As Integer())
                m_PackagePartTypeIds = Value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted from the message, so a request without this element reads as False.
        ''' </summary>
        <DataMember(Name:="SaveToDB", EmitDefaultValue:=False)> Private m_SaveToDB As Boolean
        Public Property SaveToDB As Boolean
            Get
                Return m_SaveToDB
            End Get
            Set(ByVal Value As Boolean)
                m_SaveToDB = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left out when Nothing. A receiver then gets Nothing here, not an empty collection.
        ''' </summary>
        <DataMember(Name:="PackageParts", EmitDefaultValue:=False)> _
      Private m_PackageParts As Objects.InsCollection(Of Objects.Policy.PackagePart)
        Public Property PackageParts As Objects.InsCollection(Of Objects.Policy.PackagePart)
            Get
                Return m_PackageParts
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Policy.PackagePart))
                m_PackageParts = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when Nothing, so a response without validation data leaves this property
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As Objects.DiamondValidation
        Public Property DiamondValidation As Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal Value As Objects.DiamondValidation)
                m_DiamondValidation = Value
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

    <MessageContract(WrapperName:="CreateNewPackageParts.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CreateNewPackageParts.Response")> _
      Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
