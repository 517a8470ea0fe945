' Holds one scheduled rating detail row for a policy image, keyed by policy_id, policyimage_num
' and scheduledrating_num as listed in its DataTable attribute. The scheduled rating number also
' serves as the object's unit number: UnitNum reads and writes m_ScheduledRatingNum, and the two
' ParentUnitNum methods return that field's property and column names for code working through
' IPDetObjWithUnitNum. Most fields map to columns, while Description, Minimum and Maximum carry
' only DataMember names and so travel in serialization without a column. Remark and Description
' are set to String.Empty by the constructor and follow a blank-to-Nothing and
' back-to-String.Empty cycle around serialization.
#Region "Using directives"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ScheduledRating", "", New String() {"policy_id", "policyimage_num", "scheduledrating_num"})>
    Public Class ScheduledRating
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

#Region "Data elements"

        ''' <summary>
        ''' Backs UnitNum and stays Nothing until UnitNum is first read or set.
        ''' </summary>
        <DataField("scheduledrating_num")>
        <DataMember(Name:="ScheduledRatingNum", EmitDefaultValue:=False)>
        Protected m_ScheduledRatingNum As IdValue

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Int32

        <DataField("scheduledratingtype_id")>
        <DataMember(Name:="ScheduledRatingTypeId", EmitDefaultValue:=False)>
        Protected m_ScheduledRatingTypeId As Int32

        <DataField("riskcharacteristictype_id")>
        <DataMember(Name:="RiskCharacteristicTypeId", EmitDefaultValue:=False)>
        Protected m_RiskCharacteristicTypeId As Int32

        <DataField("riskfactor")>
        <DataMember(Name:="RiskFactor", EmitDefaultValue:=False)>
        Protected m_RiskFactor As Decimal

        <DataField("remark")>
        <DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Protected m_Remark As String

        ''' <summary>
        ''' Stored as a Byte, so the reason type id must fit in 0 to 255.
        ''' </summary>
        <DataField("scheduledratingreasontype_id")>
        <DataMember(Name:="ScheduledRatingReasonTypeId", EmitDefaultValue:=False)>
        Protected m_ScheduledRatingReasonTypeId As Byte

        ''' <summary>
        ''' Description, Minimum and Maximum have no DataField attribute, so unlike the fields above
        ''' they are paired with no column name.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataMember(Name:="Minimum", EmitDefaultValue:=False)>
        Protected m_Minimum As Double

        <DataMember(Name:="Maximum", EmitDefaultValue:=False)>
        Protected m_Maximum As Double

        <DataField("scheduledratingtypecategorytype_id")>
        <DataMember(Name:="ScheduledRatingTypeCategoryTypeId", EmitDefaultValue:=False)>
        Protected m_ScheduledRatingTypeCategoryTypeId As Int16

#End Region

        ''' <summary>
        ''' Only the two string fields get initial values; the numeric fields keep their default of
        ''' zero and the IdValue stays Nothing.
        ''' </summary>
        Public Sub New()
            m_Remark = String.Empty
            m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Returns the same name that the UnitNum setter passes to SetFieldValue, and
        ''' ParentUnitNumFieldName returns the DataField column of m_ScheduledRatingNum, so both
        ''' refer to the one field behind UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ScheduledRatingNum"
        End Function
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "scheduledrating_num"
        End Function
        ''' <summary>
        ''' The body is empty, so the parent data passed in leaves this object unchanged.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates an empty IdValue on first read so that callers, ToString among them, get
                ' an object rather than Nothing. Unlike the Address getter in SpecificStructures,
                ' it does not call ResetIsChanged.
                If m_ScheduledRatingNum Is Nothing Then m_ScheduledRatingNum = New IdValue()
                Return m_ScheduledRatingNum
            End Get
            Set(ByVal value As IdValue)
                ' Writes under the name ScheduledRatingNum rather than UnitNum, matching the
                ' DataMember name and ParentUnitNumPropertyName.
                SetFieldValue(Of IdValue)(m_ScheduledRatingNum, value, "ScheduledRatingNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property ScheduledRatingTypeId As Int32
            Get
                Return m_ScheduledRatingTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ScheduledRatingTypeId, value, "ScheduledRatingTypeId", True)
            End Set
        End Property

        Public Property RiskCharacteristicTypeId As Int32
            Get
                Return m_RiskCharacteristicTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_RiskCharacteristicTypeId, value, "RiskCharacteristicTypeId", True)
            End Set
        End Property

        Public Property RiskFactor As Decimal
            Get
                Return m_RiskFactor
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_RiskFactor, value, "RiskFactor", True)
            End Set
        End Property

        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Remark, value, "Remark", True)
            End Set
        End Property

        Public Property ScheduledRatingReasonTypeId As Byte
            Get
                Return m_ScheduledRatingReasonTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_ScheduledRatingReasonTypeId, value, "ScheduledRatingReasonTypeId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return m_Minimum
            End Get
            Set(ByVal value As Double)
                SetFieldValue(Of Double)(m_Minimum, value, "Minimum", True)
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return m_Maximum
            End Get
            Set(ByVal value As Double)
                SetFieldValue(Of Double)(m_Maximum, value, "Maximum", True)
            End Set
        End Property

        Public Property ScheduledRatingTypeCategoryTypeId As Int16
            Get
                Return m_ScheduledRatingTypeCategoryTypeId
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(Of Int16)(m_ScheduledRatingTypeCategoryTypeId, value, "ScheduledRatingTypeCategoryTypeId", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            ' Reading UnitNum here creates m_ScheduledRatingNum if it was Nothing. Numbers are
            ' formatted with the current culture; for example, ScheduledRatingTypeId 4, an empty
            ' Description and a RiskFactor of 1.1 appear as ScheduledRatingTypeId(4),
            ' Description() and RiskFactor(1.1).
            Return String.Format("ScheduledRatingNum({0}), ScheduledRatingTypeId({1}), RiskCharacteristicTypeId({2}), Description({3}), RiskFactor({4}), Minimum({5}), Maximum({6})", UnitNum, ScheduledRatingTypeId, RiskCharacteristicTypeId, Description, RiskFactor, Minimum, Maximum)
        End Function

#Region "Serialization Methods"
        ''' <summary>
        ''' OnSerializingAttribute() is called before serialization occurs.
        ''' If non-nullable values are used, populate the element with data.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'String.Empty to null values
            If String.IsNullOrWhiteSpace(m_Remark) Then
                ' Blank text becomes Nothing so the element is omitted under EmitDefaultValue
                ' False; a whitespace-only Remark reads as String.Empty after the write, not as
                ' its original spaces.
                m_Remark = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' OnSerializedAttribute() is called after serialization occurs.
        ''' if non-nullable values are used, set the element back to the default value.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_Remark Is Nothing Then
                m_Remark = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' OnDeserializedAttribute() is called after deserialization occurs.
        ''' If non-nullable values are used, set the element back to the default value.
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_Remark Is Nothing Then
                ' Deserialization does not run the constructor, so Remark or Description absent
                ' from the input is set to String.Empty here.
                m_Remark = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
