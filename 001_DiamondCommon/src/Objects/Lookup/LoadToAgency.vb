' Pairs an agency id with its commercial name as a data-contract object marked with IdField. Both
' setters pass their value to SetFieldValue with the property name and True. The name follows the
' usual three-hook cycle. A blank name is set to Nothing before writing so it is omitted, then
' restored to String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Public Class LoadToAgency
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  AgencyId"
        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        ''' <summary>
        ''' An AgencyId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

#End Region

#Region "Property:  CommercialName"
        Public Property CommercialName As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CommercialName, value, "CommercialName", True)
            End Set
        End Property
        <DataMember(Name:="CommercialName", EmitDefaultValue:=False)> _
        Private m_CommercialName As String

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
        ''' For example, a CommercialName of "   " becomes Nothing and is left out of the output.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CommercialName) Then m_CommercialName = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        ''' <summary>
        ''' Writes String.Empty back, so the caller's instance ends with "" instead of Nothing; any
        ''' original whitespace is not kept.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        ''' <summary>
        ''' A name missing from the incoming data arrives as Nothing and is replaced with
        ''' String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.
            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
