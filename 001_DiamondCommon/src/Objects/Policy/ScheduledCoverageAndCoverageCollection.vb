' Bundles one ScheduledCoverage with a collection of Coverage objects, plus the policy id and
' image number they belong to, as a data-contract object with plain field-backed properties.
Imports System.Runtime.Serialization

Namespace Objects.Policy
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ScheduledCoverageAndCoverageCollection
        Inherits InsObject

        <DataMember(Name:="ScheduledCoverage", EmitDefaultValue:=False)> Protected m_ScheduledCoverage As ScheduledCoverage

        Public Overridable Property ScheduledCoverage As ScheduledCoverage
            Get
                Return m_ScheduledCoverage
            End Get
            Set(value As ScheduledCoverage)
                m_ScheduledCoverage = value
            End Set
        End Property

        ''' <summary>
        ''' This auto-property has no DataMember attribute. DataContractSerializer therefore leaves
        ''' the coverage collection out, while ScheduledCoverage, PolicyId and PolicyImageNum are
        ''' written.
        ''' </summary>
        Public Overridable Property CoverageCollection As InsCollection(Of Coverage)

        ''' <summary>
        ''' With EmitDefaultValue False, a zero id or image number is omitted and reads back as
        ''' zero.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer

        Public Overridable Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Setters here assign the field directly; there is no SetFieldValue call.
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

        ''' <summary>
        ''' The three serialization hooks have empty bodies and change no field.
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
