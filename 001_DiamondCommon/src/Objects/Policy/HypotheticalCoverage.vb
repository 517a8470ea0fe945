Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A coverage rated for a quote comparison only; it is shown beside the policy level but not issued.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "HypotheticalCoverage", "", {"policy_id", "policyimage_num", "hypotheticalcoverage_num"})>
    Public Class HypotheticalCoverage
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' Both the DataTable key column and the backing field of UnitNum; a Nothing value is left
        ''' out of the serialized message.
        ''' </summary>
        <DataField("hypotheticalcoverage_num"), DataMember(Name:="HypotheticalCoverageNum", EmitDefaultValue:=False)>
        Protected m_HypotheticalCoverageNum As IdValue

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' With EmitDefaultValue False a code of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        ''' <summary>
        ''' Held as text, not a number; OnSerializingMethod treats a whitespace-only value the same
        ''' as an empty one.
        ''' </summary>
        <DataField("manuallimitamount"), DataMember(Name:="ManualLimitAmount", EmitDefaultValue:=False)>
        Protected m_ManualLimitAmount As String = String.Empty

        ''' <summary>
        ''' A premium of 0 is not written, and the receiver reads 0 again, so a zero premium and an
        ''' absent one look alike.
        ''' </summary>
        <DataField("written_premium"), DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
        Protected m_WrittenPremium As Decimal

#End Region

        ''' <summary>
        ''' Returns the DataMember name, which is also the tracked name used by the UnitNum setter;
        ''' keep it in step with both if either is renamed.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "HypotheticalCoverageNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column of m_HypotheticalCoverageNum, the last column of the
        ''' DataTable key list.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "hypotheticalcoverage_num"
        End Function

        ''' <summary>
        ''' The body is empty, so any parentDatas, Nothing included, leaves the object unchanged.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' A Nothing field is replaced by a new IdValue without a SetFieldValue call, so
                ' UnitNum never returns Nothing.
                If m_HypotheticalCoverageNum Is Nothing Then m_HypotheticalCoverageNum = New IdValue()
                Return m_HypotheticalCoverageNum
            End Get
            Set(ByVal value As IdValue)
                ' The tracked name is "HypotheticalCoverageNum", not "UnitNum".
                SetFieldValue(m_HypotheticalCoverageNum, value, "HypotheticalCoverageNum")
            End Set
        End Property

#Region " Properties "
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId")
            End Set
        End Property

        Public Property ManualLimitAmount() As String
            Get
                Return m_ManualLimitAmount
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ManualLimitAmount, value, "ManualLimitAmount")
            End Set
        End Property

        Public Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_WrittenPremium, value, "WrittenPremium")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A value such as "  " is cleared to Nothing here by direct assignment, outside
            ' SetFieldValue.
            If String.IsNullOrWhiteSpace(m_ManualLimitAmount) Then m_ManualLimitAmount = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty string once writing ends, so the live object does not keep
            ' Nothing; a whitespace-only amount is left as an empty string.
            If m_ManualLimitAmount Is Nothing Then m_ManualLimitAmount = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The field initializer is not run for a deserialized object, so an omitted amount
            ' arrives as Nothing and is set to an empty string here.
            If m_ManualLimitAmount Is Nothing Then m_ManualLimitAmount = String.Empty
        End Sub
#End Region
    End Class

End Namespace
