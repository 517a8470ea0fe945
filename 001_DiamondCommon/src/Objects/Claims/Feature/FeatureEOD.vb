' Holds one claim feature's end-of-day record, keyed by year and month, as a serializable object.
' The DataField attributes map each field to a column of the ClaimFeatureEOD table. The DataMember
' attributes expose the same fields under the ClaimFeatureEndOfDay data contract. Reads return the
' protected backing fields directly. Writes go through SetFieldValue inherited from InsObject.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimFeatureEndOfDay")> _
    <DataTable("connection_company", "ClaimFeatureEOD", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "year", "month", "claimeoplevel_id"})> _
    Public Class FeatureEOD
        Inherits InsObject
#Region "Class Data"

        ''' <summary>
        ''' With EmitDefaultValue False, a field holding 0 is left out of serialized output, and a
        ''' reader that gets no value keeps the Integer default of 0, so 0 still round-trips.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer

        <DataField("year")> _
        <DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As Integer

        <DataField("month")> _
       <DataMember(Name:="Month", EmitDefaultValue:=False)> _
        Protected m_Month As Integer

        <DataField("claimeoplevel_id")> _
       <DataMember(Name:="ClaimEOPLevelId", EmitDefaultValue:=False)> _
        Protected m_ClaimEOPLevelId As Integer

        ''' <summary>
        ''' Mapped and serialized like the fields above, but absent from the DataTable column list.
        ''' </summary>
        <DataField("claimfinancials_num")> _
       <DataMember(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFinancialsNum As Integer

#End Region

#Region "Constructors"

        ''' <summary>
        ''' DataContract deserialization does not run constructors, so setup placed here would not
        ''' reach deserialized instances.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Public Methods"


        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Each setter passes the backing field, the new value, its own property name and
                ' True to SetFieldValue instead of assigning the field itself.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Month() As Integer
            Get
                Return m_Month
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Month, value, "Month", True)
            End Set
        End Property

        Public Property ClaimEOPLevelId() As Integer
            Get
                Return m_ClaimEOPLevelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimEOPLevelId, value, "ClaimEOPLevelId", True)
            End Set
        End Property
        Public Property ClaimFinancialsNum() As Integer
            Get
                Return m_ClaimFinancialsNum
            End Get
            Set(ByVal value As Integer)
                ' Same pattern as the other setters, with the name string matching this property.
                SetFieldValue(m_ClaimFinancialsNum, value, "ClaimFinancialsNum", True)
            End Set
        End Property

#End Region


    End Class

End Namespace
