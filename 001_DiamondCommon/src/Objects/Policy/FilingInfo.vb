Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The state filing (SR22, SR26, SR50) held for one driver or pilot. A row is identified by the
    ''' policy image and filinginfo_num; FilingHistory keeps the exports and replies for it.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "FilingInfo", "",
                  {"policy_id", "policyimage_num", "filinginfo_num"})>
    Public Class FilingInfo
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' The row's own number and the third key column in the DataTable attribute; UnitNum reads
        ''' and writes it. With EmitDefaultValue False, a Nothing here is left out of the serialized
        ''' message.
        ''' </summary>
        <DataField("filinginfo_num"), DataMember(Name:="FilingInfoNum", EmitDefaultValue:=False)>
        Protected m_FilingInfoNum As IdValue

        ''' <summary>
        ''' Read through DriverNum, which fills a Nothing field with a new IdValue, so the property
        ''' never returns Nothing even when this field holds it.
        ''' </summary>
        <DataField("driver_num"), DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Protected m_DriverNum As IdValue

        ''' <summary>
        ''' For this Integer and the ones below, EmitDefaultValue False drops a value of 0 from the
        ''' message, and the receiver reads 0 again, so 0 and absent end up the same.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("filingrequiredtype_id"), DataMember(Name:="FilingRequiredTypeId", EmitDefaultValue:=False)>
        Protected m_FilingRequiredTypeId As Integer

        <DataField("filingstatustype_id"), DataMember(Name:="FilingStatusTypeId", EmitDefaultValue:=False)>
        Protected m_FilingStatusTypeId As Integer

        <DataField("sr22type_id"), DataMember(Name:="SR22TypeId", EmitDefaultValue:=False)>
        Protected m_SR22TypeId As Integer

        <DataField("sr50filingrequiredtype_id"), DataMember(Name:="SR50FilingRequiredTypeId", EmitDefaultValue:=False)>
        Protected m_SR50FilingRequiredTypeId As Integer

        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        ''' <summary>
        ''' The initializer does not run when the serializer creates the object, which is why
        ''' OnDeserializedMethod turns a missing value back into an empty string.
        ''' </summary>
        <DataField("case_number"), DataMember(Name:="CaseNumber", EmitDefaultValue:=False)>
        Protected m_CaseNumber As String = String.Empty
#End Region

        ''' <summary>
        ''' Returns the DataMember name of m_FilingInfoNum, which is also the tracked name the
        ''' UnitNum setter passes; the class's own property is named UnitNum, so a rename has to
        ''' keep all three strings in step.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "FilingInfoNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column of m_FilingInfoNum, the same column that ends the DataTable
        ''' key list.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "filinginfo_num"
        End Function

        ''' <summary>
        ''' The body is empty, so any parentDatas, Nothing included, leaves every field unchanged.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#Region " Properties "
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' The new IdValue is stored by plain assignment, without a SetFieldValue call, so
                ' a first read creates it quietly.
                If m_FilingInfoNum Is Nothing Then m_FilingInfoNum = New IdValue()
                Return m_FilingInfoNum
            End Get
            Set(ByVal value As IdValue)
                ' The tracked name is "FilingInfoNum", the data member name, not "UnitNum"; if
                ' Nothing is assigned, the next read returns a new IdValue.
                SetFieldValue(m_FilingInfoNum, value, "FilingInfoNum")
            End Set
        End Property

        Public Property DriverNum() As IdValue
            Get
                If m_DriverNum Is Nothing Then m_DriverNum = New IdValue()
                Return m_DriverNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_DriverNum, value, "DriverNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property FilingRequiredTypeId() As Integer
            Get
                Return m_FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingRequiredTypeId, value, "FilingRequiredTypeId")
            End Set
        End Property

        Public Property FilingStatusTypeId() As Integer
            Get
                Return m_FilingStatusTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingStatusTypeId, value, "FilingStatusTypeId")
            End Set
        End Property

        Public Property SR22TypeId() As Integer
            Get
                Return m_SR22TypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SR22TypeId, value, "SR22TypeId")
            End Set
        End Property

        Public Property SR50FilingRequiredTypeId() As Integer
            Get
                Return m_SR50FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SR50FilingRequiredTypeId, value, "SR50FilingRequiredTypeId")
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property CaseNumber() As String
            Get
                Return m_CaseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CaseNumber, value, "CaseNumber")
            End Set
        End Property
#End Region

#Region " Serialization Methods "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank: a value of "   " is set to Nothing here by direct
            ' assignment, so EmitDefaultValue False omits it and the receiver rebuilds it as an
            ' empty string.
            If String.IsNullOrWhiteSpace(m_CaseNumber) Then m_CaseNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs once writing ends and puts the empty string back, so the sending object does
            ' not keep Nothing; a case number that held only spaces now reads as an empty string.
            If m_CaseNumber Is Nothing Then m_CaseNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers both a case number left out of the message and a blank one cleared by
            ' OnSerializingMethod, so CaseNumber does not read Nothing after deserialization.
            If m_CaseNumber Is Nothing Then m_CaseNumber = String.Empty
        End Sub
#End Region
    End Class

End Namespace
