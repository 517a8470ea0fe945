' Extends the client lookup with a collection of policy details that is created on first read, so
' callers can add to it without checking for Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClientPolicyDetail
        Inherits ClientDetail

#Region "Public Properties"

#Region "Property:  PolicyDetails"
        Public Property PolicyDetails As InsCollection(Of PolicyDetail)
            Get
                ' Creates an empty collection whenever the field is Nothing. This covers a new
                ' instance, a setter given Nothing, and data read back with the list omitted.
                If m_PolicyDetails Is Nothing Then m_PolicyDetails = New InsCollection(Of PolicyDetail)
                Return m_PolicyDetails
            End Get
            Set(ByVal value As InsCollection(Of PolicyDetail))
                m_PolicyDetails = value
            End Set
        End Property
        ''' <summary>
        ''' Serialization reads this field, not the getter. A list that was never touched is still
        ''' Nothing and, with EmitDefaultValue:=False, is left out of the output.
        ''' </summary>
        <DataMember(Name:="PolicyDetails", EmitDefaultValue:=False)> _
        Private m_PolicyDetails As InsCollection(Of PolicyDetail)
#End Region

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region "Friend Methods"

#Region "Serialization Methods"

#Region "Method:  OnSerializingMethod"
        ''' <summary>
        ''' All three hooks at this level are empty, so PolicyDetails gets no normalization; its
        ''' only special handling is the lazy creation in the getter.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.

        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
