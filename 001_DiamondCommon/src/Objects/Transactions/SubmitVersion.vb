' Bundles a company, state, LOB, transaction effective date, transaction type and
' guaranteed-rate-period effective date as one serializable object on InsObject. It is filled
' either through the six-argument constructor or property by property. The two InsDateTime fields
' go through the serialization hooks. A value whose IsEmpty is true is switched with SetToNothing
' before writing. A value whose IsNothing is true is switched back with SetToEmpty after writing
' and after reading.
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Transactions

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Serializable()>
    Public Class SubmitVersion
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Assigns the six fields directly, so SetFieldValue is not called for these initial
        ''' values. The parameterless base constructor still runs implicitly first.
        ''' </summary>
        Public Sub New(companyId As Integer, stateId As Integer, lobId As Integer, transEffDate As InsDateTime, transTypeId As Enums.TransType, guaranteedRatePeriodEffDate As InsDateTime)
            m_CompanyId = companyId
            m_StateId = stateId
            m_LOBId = lobId
            m_TransEffDate = transEffDate
            m_TransTypeId = transTypeId
            m_GuaranteedRatePeriodEffDate = guaranteedRatePeriodEffDate
        End Sub

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataMember(Name:="LOBId", EmitDefaultValue:=False)>
        Protected m_LOBId As Integer
        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property

        <DataMember(Name:="TransEffDate", EmitDefaultValue:=False)>
        Protected m_TransEffDate As InsDateTime
        Public Property TransEffDate As InsDateTime
            Get
                Return m_TransEffDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TransEffDate, value, "TransEffDate", True)
            End Set
        End Property

        ''' <summary>
        ''' An enum member whose underlying value is 0 counts as the default, so it is omitted from
        ''' serialized output under EmitDefaultValue:=False and reads back as 0.
        ''' </summary>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Protected m_TransTypeId As Enums.TransType
        Public Property TransTypeId As Enums.TransType
            Get
                Return m_TransTypeId
            End Get
            Set(value As Enums.TransType)
                SetFieldValue(m_TransTypeId, value, "TransTypeId", True)
            End Set
        End Property

        <DataMember(Name:="GuaranteedRatePeriodEffDate", EmitDefaultValue:=False)>
        Protected m_GuaranteedRatePeriodEffDate As InsDateTime
        Public Property GuaranteedRatePeriodEffDate As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_GuaranteedRatePeriodEffDate, value, "GuaranteedRatePeriodEffDate", True)
            End Set
        End Property

#Region "Serialization Event Handlers"

        'Serialization does not properly handle default values.
        'So we need to instead use Nothing when possible.

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each InsDateTime is checked on its own, so one date can be switched to its Nothing
            ' state while the other keeps its value. This method changes the live fields, and
            ' OnSerializedMethod reverts them.
            If m_TransEffDate.IsEmpty Then m_TransEffDate.SetToNothing
            If m_GuaranteedRatePeriodEffDate.IsEmpty Then m_GuaranteedRatePeriodEffDate.SetToNothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Reverses OnSerializingMethod once writing is done. Any field left in the Nothing
            ' state is taken to the empty state, so callers after serialization see the empty
            ' state rather than the Nothing state.
            If m_TransEffDate.IsNothing Then m_TransEffDate.SetToEmpty
            If m_GuaranteedRatePeriodEffDate.IsNothing Then m_GuaranteedRatePeriodEffDate.SetToEmpty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Applies the same reset to freshly read data, so a date written in the Nothing state
            ' arrives in the empty state.
            If m_TransEffDate.IsNothing Then m_TransEffDate.SetToEmpty
            If m_GuaranteedRatePeriodEffDate.IsNothing Then m_GuaranteedRatePeriodEffDate.SetToEmpty
        End Sub

#End Region

    End Class

End Namespace
