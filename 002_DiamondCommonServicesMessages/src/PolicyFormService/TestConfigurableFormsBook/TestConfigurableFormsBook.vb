' Carries a test run of a configurable forms book. The request sends the book as XML text together
' with an Image and a FormsDataObject. The reply returns a success flag, compiler errors as XML,
' the generated source code, an Image and a Decimal result. Both data classes keep their string
' members non-null in memory but off the wire when blank: OnSerializing turns blank text into
' Nothing so EmitDefaultValue drops it, OnSerialized restores String.Empty on the sender, and
' OnDeserialized fills in String.Empty for any element that was absent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.TestConfigurableFormsBook
#Region " Request "

#Region " Data Class "


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Only BookXml gets the blank-to-empty handling; Image and FormsData stay Nothing when
        ''' they are unset or absent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BookXml")>
        Private m_BookXml As String
        <DataMember(EmitDefaultValue:=False, Name:="Image")>
        Private m_Image As Image
        <DataMember(EmitDefaultValue:=False, Name:="FormsData")>
        Private m_FormsData As PolicyForms.FormsDataObject

        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
            End Set
        End Property

        Public Property FormsData As FormsDataObject
            Get
                Return m_FormsData
            End Get
            Set(value As FormsDataObject)
                m_FormsData = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a book of three spaces counts as blank, so no BookXml element is written
            ' and both sides end up with an empty string.
            If String.IsNullOrWhiteSpace(m_BookXml) Then m_BookXml = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This runs after all members are read, so a missing BookXml becomes empty rather than
            ' Nothing.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

    End Class

#End Region

#End Region

#Region " Response "

#Region " Data Class "


    ''' <summary>
    ''' KnownType registers PolicyForm and PolicyFormRisk with the serializer for this reply.
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicyForm)), KnownType(GetType(PolicyFormRisk))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The wire name is Success, not Successful as in the other form replies, so clients must
        ''' read under this name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="CompilerErrorXml")>
        Private m_CompilerErrorXml As String
        <DataMember(EmitDefaultValue:=False, Name:="GeneratedSourceCode")>
        Private m_GeneratedSourceCode As String
        <DataMember(EmitDefaultValue:=False, Name:="Image")>
        Private m_Image As Image
        ''' <summary>
        ''' A Result of exactly 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Result")>
        Private m_Result As Decimal

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property CompilerErrorXml As String
            Get
                Return m_CompilerErrorXml
            End Get
            Set(value As String)
                m_CompilerErrorXml = value
            End Set
        End Property

        Public Property GeneratedSourceCode As String
            Get
                Return m_GeneratedSourceCode
            End Get
            Set(value As String)
                m_GeneratedSourceCode = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
            End Set
        End Property

        Public Property Result As Decimal
            Get
                Return m_Result
            End Get
            Set(value As Decimal)
                m_Result = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Both text members are normalized the same way; for example, a GeneratedSourceCode
            ' that is an empty string goes out as no element and comes back as an empty string.
            If String.IsNullOrWhiteSpace(m_CompilerErrorXml) Then m_CompilerErrorXml = Nothing
            If String.IsNullOrWhiteSpace(m_GeneratedSourceCode) Then m_GeneratedSourceCode = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the sender's own instance, so code that keeps using the reply after
            ' sending still sees empty strings, not Nothing.
            If m_CompilerErrorXml Is Nothing Then m_CompilerErrorXml = String.Empty
            If m_GeneratedSourceCode Is Nothing Then m_GeneratedSourceCode = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CompilerErrorXml Is Nothing Then m_CompilerErrorXml = String.Empty
            If m_GeneratedSourceCode Is Nothing Then m_GeneratedSourceCode = String.Empty
        End Sub

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="TestConfigurableFormsBook.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="TestConfigurableFormsBook.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region

End Namespace
