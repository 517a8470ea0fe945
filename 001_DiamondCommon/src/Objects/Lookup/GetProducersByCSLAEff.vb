' Represents one producer row with an agency producer id, an agency id, a display name and a code,
' marked with IdField and serialized as a data contract. Each setter hands the new value to
' SetFieldValue with the property name and True. The two string fields go through the hook cycle
' used across these lookups. A blank value becomes Nothing before writing so it is omitted, and
' Nothing becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Public Class GetProducersByCSLAEff
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  AgencyProducerId"
        Public Property AgencyProducerId As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId", True)
            End Set
        End Property
        ''' <summary>
        ''' An id of 0 is not written and reads back as 0; AgencyId below follows the same rule.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Private m_AgencyProducerId As Int32

#End Region

#Region "Property:  AgencyId"
        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

#End Region

#Region "Property:  DisplayName"
        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Private m_DisplayName As String

#End Region

#Region "Property:  Code"
        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Private m_Code As String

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
        ''' For example, with DisplayName "" and Code "A1", DisplayName becomes Nothing and is
        ''' skipped, while Code is written as is.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        ''' <summary>
        ''' Replaces the Nothing left by the step above with String.Empty, so the caller's instance
        ''' needs no Nothing checks after serializing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        ''' <summary>
        ''' Either string missing from the incoming data is set to String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
