' Defines two serializable InsObject types for coverage plans. CoveragePlanDetails is a container
' whose only state is a lazily created collection of CoveragePlanDetail items. It exposes that
' collection by name through a Children registry, which extends the base class's registry.
' CoveragePlanDetail is a single row that maps four integer ids to columns of the
' CoveragePlanDetail table. Its setters go through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class CoveragePlanDetails : Inherits InsObject
        ''' <summary>
        ''' The getter creates an empty collection on first read, so callers never receive Nothing.
        ''' The setter passes False as the last SetFieldValue argument, where the scalar setters in
        ''' this file pass True.
        ''' </summary>
        Public Property CoveragePlanDetails As InsCollection(Of CoveragePlanDetail)
            Get
                If m_CoveragePlanDetails Is Nothing Then
                    m_CoveragePlanDetails = New InsCollection(Of CoveragePlanDetail)
                End If
                Return Me.m_CoveragePlanDetails
            End Get
            Set(value As InsCollection(Of CoveragePlanDetail))
                Me.SetFieldValue(Of InsCollection(Of CoveragePlanDetail))(m_CoveragePlanDetails, value, "CoveragePlanDetails", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the registry out of binary serialization. The Children getter
        ''' rebuilds it whenever it is Nothing, including after deserialization.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of CoveragePlanDetails)
        Private m_CoveragePlanDetails As InsCollection(Of CoveragePlanDetail)

        ''' <summary>
        ''' Builds the registry once, wrapping MyBase.Children so that the base class's entries stay
        ''' available. It then registers the collection under "CoveragePlanDetails" with a getter
        ''' lambda and a setter lambda, so code that walks the registry can read or replace the
        ''' collection by name.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of CoveragePlanDetails)(MyBase.Children)
                    Me.m_Children.Add(Of InsCollection(Of CoveragePlanDetail))("CoveragePlanDetails", Function(x) x.CoveragePlanDetails, Sub(x, y) x.CoveragePlanDetails = y)
                End If
                Return Me.m_Children
            End Get
        End Property


        ''' <summary>
        ''' These three serialization callbacks have empty bodies, so serialization runs them
        ''' without changing any state.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' The DataTable attribute ties the class to the CoveragePlanDetail table with
    ''' "Connection_Company" and an empty third argument, and lists the coverageplan_id and
    ''' coveragecode_id columns. Each field's DataField attribute names its own column.
    ''' </summary>
    <Serializable><DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "CoveragePlanDetail", "", New String() {"coverageplan_id", "coveragecode_id"})>
    Public Class CoveragePlanDetail
        Inherits InsObject

#Region " Class Scope Declarations "

        ''' <summary>
        ''' With EmitDefaultValue False, any of these ids left at 0 is omitted from serialized
        ''' output and reads back as 0.
        ''' </summary>
        <DataField("coverageplan_id"), DataMember(Name:="CoveragePlanId", EmitDefaultValue:=False)>
        Protected m_CoveragePlanId As Integer

        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        <DataField("default_coveragelimit_id"), DataMember(Name:="DefaultCoverageLimitId", EmitDefaultValue:=False)>
        Protected m_DefaultCoverageLimitId As Integer

        <DataField("coveragecodedatatype_id"), DataMember(Name:="CoverageCodeDataTypeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeDataTypeId As Integer

#End Region

#Region " Class Property Declarations "

        Public Property CoveragePlanId() As Integer
            Get
                Return Me.m_CoveragePlanId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoveragePlanId, value, "CoveragePlanId", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property DefaultCoverageLimitId() As Integer
            Get
                Return Me.m_DefaultCoverageLimitId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DefaultCoverageLimitId, value, "DefaultCoverageLimitId", True)
            End Set
        End Property

        Public Property CoverageCodeDataTypeId() As Integer
            Get
                Return Me.m_CoverageCodeDataTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeDataTypeId, value, "CoverageCodeDataTypeId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
