Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Claims.Claimant

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Claim Control Airport
    ''' </summary>
    ''' <remarks>Table name: ClaimControlAirport. Unique clustered index is defined on: claimcontrol_id, claimcontrolairport_num</remarks>
    <Serializable()> _
    <KnownType(GetType(ClaimControlAirport))> _
    <DataContract(Name:="ClaimControlAirport", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Claims.ClaimControl.ClaimControlAirportAI))> _
    <DataTable("connection_company", "ClaimControlAirport", "", {"claimcontrol_id", "claimcontrolairport_num"})> _
    <DataFieldMissing({"ClaimAIs", "Location"})> _
    <KnownType(GetType(Claims.ClaimControl.ClaimControlAirportAI))> _
    <KnownType(GetType(ThirdParty.XactwareAppraisalEstimate))> _
    Public Class ClaimControlAirport
        Inherits Airport

#Region " Data "

        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As ClaimControlAirport

        ''' <summary>
        ''' Claimant's claim identifer
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Airport Number
        ''' </summary>
        <DataField("claimcontrolairport_num")> <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> Protected m_ClaimControlAirportNum As Integer

        ''' <summary>
        ''' Indicates if the airport (ClaimControlAirport) should be included in the appraisal workflow
        ''' </summary>
        <DataField("enabled")> <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean

#End Region

#Region " Additional Properties "
        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        Public Property Original As ClaimControlAirport
            Get
                ' The original copy is itself a ClaimControlAirport, so it has an Original member
                ' of its own, and copies can nest inside each other in the message.
                Return m_Original
            End Get
            Set(value As ClaimControlAirport)
                SetFieldValue(Of ClaimControlAirport)(m_Original, value, "Original")
            End Set
        End Property


        ''' <summary>
        ''' Claimant's claim identifer
        ''' </summary>
        Public Overloads Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' ClaimControlId and ClaimControlAirportNum together form the unique key of
                ' ClaimControlAirport. Overloads hides any Airport property with the same name and
                ' signature; code holding an Airport reference reaches the base member instead.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>
        ''' Airport Number
        ''' </summary>
        Public Overloads Property ClaimControlAirportNum As Integer
            Get
                Return m_ClaimControlAirportNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlAirportNum, value, "ClaimControlAirportNum")
            End Set
        End Property


        ''' <summary>
        ''' Indicates if the airport (ClaimControlAirport) should be included in the appraisal workflow
        ''' </summary>
        Public Overloads Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled")
            End Set
        End Property

        ''' <summary>
        ''' The New initializer runs only on construction. Deserialization does not run it, so
        ''' OnDeserializedMethod creates the collection if it is Nothing. No DataMember is declared on it here, and ClaimAIs is
        ''' listed in DataFieldMissing on the class.
        ''' </summary>
        Public Overloads Property ClaimAIs As New InsCollection(Of ClaimControlAirportAI)

        Public Overloads Property XactwareAppraisalEstimates As New InsCollection(Of ThirdParty.XactwareAppraisalEstimate)


#End Region

#Region " Methods "

        ''' <summary>
        ''' The serializing hooks are empty. The serializer calls hooks on each class in the hierarchy, so
        ''' hooks declared on Airport still run.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub


        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If ClaimAIs Is Nothing Then ClaimAIs = New InsCollection(Of ClaimControlAirportAI)
            If XactwareAppraisalEstimates Is Nothing Then XactwareAppraisalEstimates = New InsCollection(Of ThirdParty.XactwareAppraisalEstimate)
        End Sub

#End Region
        
    End Class
End Namespace
