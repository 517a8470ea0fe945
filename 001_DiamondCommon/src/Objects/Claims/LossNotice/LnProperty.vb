' Maps one property row of a claim loss notice to the ClaimLnProperty table and to a data
' contract, extending the shared property type with loss-notice keys, a status code, a payee id, a
' collection of additional interests and an appraisal estimate. The row is keyed by master id,
' image number and property number, and that property number is also the unit number that
' IPDetObjWithUnitNum exposes. The identifier and collection getters create their backing object
' on first read. The interface's parent-number members return empty strings or do nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Claims.LossNotice
    <Serializable()>
    <DataContract(Name:="ClaimLossNoticeProperty", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimLnProperty", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnproperty_num"})>
    <Attributes.DataFieldMissing(New String() {"LnAIs", "Location"})>
    <KnownType(GetType(LnPropertyAI))>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class LnProperty
        Inherits [Property]
        Implements IPDetObjWithUnitNum, IStatusCode

        ''' <summary>
        ''' With EmitDefaultValue off, a field still at its default (Nothing or 0) is left out of
        ''' the serialized output. The IdValue fields stay Nothing until their getter runs, so a key
        ''' that was never read is not written.
        ''' </summary>
        <Attributes.DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue
        <Attributes.DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32
        <Attributes.DataField("claimlnproperty_num")>
        <DataMember(Name:="ClaimLnPropertyNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnPropertyNum As IdValue
        <Attributes.DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Int32
        <Attributes.DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Int32
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Protected m_XactwareAppraisalEstimate As XactwareAppraisalEstimate

        Public Sub New()
        End Sub

        Public Property ClaimLnMasterId As IdValue
            Get
                ' Creating the IdValue on first read means this getter never returns Nothing, even
                ' after the setter has stored Nothing.
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue
                Return m_ClaimLnMasterId
            End Get
            Set(value As IdValue)
                m_ClaimLnMasterId = value
            End Set
        End Property
        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Int32)
                m_ClaimLnImageNum = value
            End Set
        End Property
        ''' <summary>
        ''' The unit number required by IPDetObjWithUnitNum is kept in the claimlnproperty_num key
        ''' field, so changing UnitNum changes a key column of this row.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_ClaimLnPropertyNum Is Nothing Then m_ClaimLnPropertyNum = New IdValue
                Return m_ClaimLnPropertyNum
            End Get
            Set(value As IdValue)
                ' The other setters in this class assign directly, but this one goes through
                ' SetFieldValue with the serialized member name.
                SetFieldValue(m_ClaimLnPropertyNum, value, "ClaimLnPropertyNum", True)
            End Set
        End Property
        ''' <summary>
        ''' StatusCode reads and writes the detailstatuscode_id field. The DetailStatusCode
        ''' auto-property below has its own storage, so setting one leaves the other unchanged.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(value As Integer)
                m_DetailStatusCodeId = value
            End Set
        End Property
        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Int32)
                m_ClaimPayeeId = value
            End Set
        End Property
        ''' <summary>
        ''' LnAIs has a DataMember but no DataField, so it is serialized with the object but is not
        ''' mapped to a column here.
        ''' </summary>
        <DataMember(Name:="LnAIs", EmitDefaultValue:=False)>
        Protected m_LnAIs As InsCollection(Of LnPropertyAI)
        Public Property LnAIs As InsCollection(Of LnPropertyAI)
            Get
                If m_LnAIs Is Nothing Then m_LnAIs = New InsCollection(Of LnPropertyAI)
                Return m_LnAIs
            End Get
            Set(value As InsCollection(Of LnPropertyAI))
                m_LnAIs = value
            End Set
        End Property
        ''' <summary>
        ''' There is no lazy creation here, so this getter returns Nothing until an estimate is
        ''' assigned.
        ''' </summary>
        Public Property XactwareAppraisalEstimate As XactwareAppraisalEstimate
            Get
                Return m_XactwareAppraisalEstimate
            End Get
            Set(value As XactwareAppraisalEstimate)
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' These auto-properties have neither a DataMember nor a DataField attribute, so
        ''' data-contract serialization skips them and they map to no column.
        ''' </summary>
        Property DetailStatusCode As Integer Implements IPDetObjWithUnitNum.DetailStatusCode
        Property PolicyId As Integer Implements IPDetObjWithUnitNum.PolicyId
        Property PolicyImageNum As Integer Implements IPDetObjWithUnitNum.PolicyImageNum

        ''' <summary>
        ''' Both parent-name members return an empty string and SetParentNums ignores its input, so
        ''' no parent numbers are copied into this object.
        ''' </summary>
        Overloads Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return String.Empty
        End Function
        Overloads Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return String.Empty
        End Function
        Overloads Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub


    End Class
End Namespace
