' Bundles a collection of ScheduledCoverage objects with a collection of Coverage objects, plus
' the policy id and image number they belong to.
Imports System.Runtime.Serialization

Namespace Objects.Policy
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ScheduledCoverageCollectionAndCoverageCollection
        Inherits InsObject

        ''' <summary>
        ''' Neither collection auto-property carries a DataMember, so DataContractSerializer writes
        ''' only PolicyId and PolicyImageNum.
        ''' </summary>
        Public Overridable Property ScheduledCoverageCollection As InsCollection(Of ScheduledCoverage)
        ''' <summary>
        ''' A zero id or image number is omitted from output because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer

        Public Overridable Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Overridable Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Overridable Property CoverageCollection As InsCollection(Of Coverage)

        ''' <summary>
        ''' These hooks are empty, so serializing or deserializing changes no field.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class
End Namespace
