' Holds a flat set of scalar inquiry values (integers, strings and one InsDateTime) for data
' contract serialization, and routes every setter through the inherited SetFieldValue with the
' member name and True. IsEmpty reports whether any value has been set. It treats a zero integer,
' a null or empty string and an empty date as unset. The serialization hooks pair up around a
' write: before writing, blank strings and the empty date are put into their null state so
' EmitDefaultValue omits them. After writing, and again after reading, those nulls are turned back
' into String.Empty and the empty date, so the fields return to their usual empty values.
Imports System.Xml.Serialization
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class InquiryIdentification
        Inherits InsObject
#Region " Variable Declaration "

        ''' <summary>
        ''' EmitDefaultValue:=False on each member here makes the data contract serializer leave a
        ''' member out when it holds its type's default: 0 for the integers and Nothing for the
        ''' strings. A ChptAccountNumber of 0 therefore produces no element at all.
        ''' </summary>
        <DataMember(Name:="ChptAccountNumber", EmitDefaultValue:=False)>
        Private m_ChptAccountNumber As Integer

        ''' <summary>
        ''' The String.Empty initializers run only when an instance is constructed. The data
        ''' contract serializer builds objects without running them, which is why
        ''' OnDeserializedMethod re-applies String.Empty to strings that were absent from the input.
        ''' </summary>
        <DataMember(Name:="ChptAccountSuffix", EmitDefaultValue:=False)>
        Private m_ChptAccountSuffix As String = String.Empty

        <DataMember(Name:="SpecialBillingId", EmitDefaultValue:=False)>
        Private m_SpecialBillingId As String = String.Empty

        <DataMember(Name:="Quoteback", EmitDefaultValue:=False)>
        Private m_Quoteback As String = String.Empty

        <DataMember(Name:="ReportCode", EmitDefaultValue:=False)>
        Private m_ReportCode As Integer

        <DataMember(Name:="ReportType", EmitDefaultValue:=False)>
        Private m_ReportType As String = String.Empty

        <DataMember(Name:="ReportUsage", EmitDefaultValue:=False)>
        Private m_ReportUsage As String = String.Empty

        ''' <summary>
        ''' No initializer here; the empty and null states of this date are managed through
        ''' InsDateTime's own IsEmpty, IsNothing, SetToNothing and SetToEmpty calls below.
        ''' </summary>
        <DataMember(Name:="DateOfOrder", EmitDefaultValue:=False)>
        Private m_DateOfOrder As InsDateTime

        <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)>
        Private m_UnitNumber As String = String.Empty

        <DataMember(Name:="RequestHandlingIndicator", EmitDefaultValue:=False)>
        Private m_RequestHandlingIndicator As String = String.Empty

        <DataMember(Name:="ChptIncProductLine", EmitDefaultValue:=False)>
        Private m_ChptIncProductLine As String = String.Empty

        <DataMember(Name:="RecordVersionNumber", EmitDefaultValue:=False)>
        Private m_RecordVersionNumber As String = String.Empty

        <DataMember(Name:="ProductRequested", EmitDefaultValue:=False)>
        Private m_ProductRequested As String = String.Empty

#End Region
#Region " Constructor "
        Public Sub New()
            ' Do not call ResetIsChanged in constructor. Should be done at Let.
        End Sub 'New
#End Region
#Region " Public Methods "

        ''' <summary>
        ''' Returns True only if every field checked is at its unset value, and returns False at the
        ''' first field found set. Integers compare against Nothing, which for Integer is 0, so a
        ''' ReportCode of 5 returns False while 0 counts as unset. Strings use IsNullOrEmpty, so a
        ''' value of " " counts as set here even though OnSerializingMethod treats it as blank.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            If m_ChptAccountNumber <> Nothing Then Return False
            If Not String.IsNullOrEmpty(m_ChptAccountSuffix) Then Return False
            If Not String.IsNullOrEmpty(m_SpecialBillingId) Then Return False
            If Not String.IsNullOrEmpty(m_Quoteback) Then Return False
            If m_ReportCode <> Nothing Then Return False
            If Not String.IsNullOrEmpty(m_ReportType) Then Return False
            If Not String.IsNullOrEmpty(m_ReportUsage) Then Return False
            ' The date's emptiness is decided by InsDateTime.IsEmpty rather than by comparing with
            ' Nothing.
            If Not m_DateOfOrder.IsEmpty Then Return False
            If Not String.IsNullOrEmpty(m_UnitNumber) Then Return False
            If Not String.IsNullOrEmpty(m_RequestHandlingIndicator) Then Return False
            If Not String.IsNullOrEmpty(m_ChptIncProductLine) Then Return False
            If Not String.IsNullOrEmpty(m_RecordVersionNumber) Then Return False
            If Not String.IsNullOrEmpty(m_ProductRequested) Then Return False
            Return True
        End Function
#End Region
#Region " Public Properties "
        Public Property [ChptAccountNumber]() As Integer
            Get
                Return m_ChptAccountNumber
            End Get
            Set(ByVal Value As Integer)
                ' Each setter hands the backing field, the new value, the member name and True to
                ' the inherited SetFieldValue instead of assigning directly. The name string
                ' matches both the property name and the DataMember Name, so keep it in step when
                ' adding or renaming a member.
                SetFieldValue(m_ChptAccountNumber, Value, "ChptAccountNumber", True)
            End Set
        End Property

        Public Property [ChptAccountSuffix]() As String
            Get
                Return m_ChptAccountSuffix
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ChptAccountSuffix, Value, "ChptAccountSuffix", True)
            End Set
        End Property

        Public Property [SpecialBillingId]() As String
            Get
                Return m_SpecialBillingId
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SpecialBillingId, Value, "SpecialBillingId", True)
            End Set
        End Property

        Public Property [Quoteback]() As String
            Get
                Return m_Quoteback
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Quoteback, Value, "Quoteback", True)
            End Set
        End Property

        Public Property [ReportCode]() As Integer
            Get
                Return m_ReportCode
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ReportCode, Value, "ReportCode", True)
            End Set
        End Property

        Public Property [ReportType]() As String
            Get
                Return m_ReportType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ReportType, Value, "ReportType", True)
            End Set
        End Property

        Public Property [ReportUsage]() As String
            Get
                Return m_ReportUsage
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ReportUsage, Value, "ReportUsage", True)
            End Set
        End Property

        Public Property [DateOfOrder]() As InsDateTime
            Get
                Return m_DateOfOrder
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DateOfOrder, Value, "DateOfOrder", True)
            End Set
        End Property

        Public Property [UnitNumber]() As String
            Get
                Return m_UnitNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_UnitNumber, Value, "UnitNumber", True)
            End Set
        End Property

        Public Property [RequestHandlingIndicator]() As String
            Get
                Return m_RequestHandlingIndicator
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_RequestHandlingIndicator, Value, "RequestHandlingIndicator", True)
            End Set
        End Property

        Public Property [ChptIncProductLine]() As String
            Get
                Return m_ChptIncProductLine
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ChptIncProductLine, Value, "ChptIncProductLine", True)
            End Set
        End Property

        Public Property [RecordVersionNumber]() As String
            Get
                Return m_RecordVersionNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_RecordVersionNumber, Value, "RecordVersionNumber", True)
            End Set
        End Property

        Public Property [ProductRequested]() As String
            Get
                Return m_ProductRequested
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ProductRequested, Value, "ProductRequested", True)
            End Set
        End Property


#End Region
#Region " Serialization Hook Methods "
        ''' <summary>
        ''' Runs just before the object is written. Each string that is null, empty or
        ''' whitespace-only is set to Nothing so that EmitDefaultValue:=False drops it; a Quoteback
        ''' of "  ", for example, yields no Quoteback element. Integers need no step because 0 is
        ''' already omitted. Because this changes the live object, OnSerializedMethod must follow
        ''' it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Serializing nothing even though the default value is not nothing.
            If String.IsNullOrWhiteSpace(m_ChptAccountSuffix) Then m_ChptAccountSuffix = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialBillingId) Then m_SpecialBillingId = Nothing
            If String.IsNullOrWhiteSpace(m_Quoteback) Then m_Quoteback = Nothing
            If String.IsNullOrWhiteSpace(m_ReportType) Then m_ReportType = Nothing
            If String.IsNullOrWhiteSpace(m_ReportUsage) Then m_ReportUsage = Nothing
            If String.IsNullOrWhiteSpace(m_UnitNumber) Then m_UnitNumber = Nothing
            If String.IsNullOrWhiteSpace(m_RequestHandlingIndicator) Then m_RequestHandlingIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_ChptIncProductLine) Then m_ChptIncProductLine = Nothing
            If String.IsNullOrWhiteSpace(m_RecordVersionNumber) Then m_RecordVersionNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ProductRequested) Then m_ProductRequested = Nothing

            ' The empty date is switched to InsDateTime's null state, in line with the string
            ' handling above.
            If m_DateOfOrder.IsEmpty Then m_DateOfOrder.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back into each string left as Nothing, and the
        ''' empty state back into a null date. A field that held only whitespace comes back as
        ''' String.Empty rather than its former text, since the earlier hook replaced that text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'Serializing nothing even though the default value is not nothing.
            If m_ChptAccountSuffix Is Nothing Then m_ChptAccountSuffix = String.Empty
            If m_SpecialBillingId Is Nothing Then m_SpecialBillingId = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_ReportType Is Nothing Then m_ReportType = String.Empty
            If m_ReportUsage Is Nothing Then m_ReportUsage = String.Empty
            If m_UnitNumber Is Nothing Then m_UnitNumber = String.Empty
            If m_RequestHandlingIndicator Is Nothing Then m_RequestHandlingIndicator = String.Empty
            If m_ChptIncProductLine Is Nothing Then m_ChptIncProductLine = String.Empty
            If m_RecordVersionNumber Is Nothing Then m_RecordVersionNumber = String.Empty
            If m_ProductRequested Is Nothing Then m_ProductRequested = String.Empty

            If m_DateOfOrder.IsNothing Then m_DateOfOrder.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. A member absent from the input leaves its field Nothing, so each
        ''' null string becomes String.Empty and a null date becomes empty; input with no
        ''' ReportType, for example, yields ReportType = "". When a string member is added, it must
        ''' be listed in all three hooks.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'Deserialization of nothing should give back the default value. So, setting nothing explicit to default.
            If m_ChptAccountSuffix Is Nothing Then m_ChptAccountSuffix = String.Empty
            If m_SpecialBillingId Is Nothing Then m_SpecialBillingId = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_ReportType Is Nothing Then m_ReportType = String.Empty
            If m_ReportUsage Is Nothing Then m_ReportUsage = String.Empty
            If m_UnitNumber Is Nothing Then m_UnitNumber = String.Empty
            If m_RequestHandlingIndicator Is Nothing Then m_RequestHandlingIndicator = String.Empty
            If m_ChptIncProductLine Is Nothing Then m_ChptIncProductLine = String.Empty
            If m_RecordVersionNumber Is Nothing Then m_RecordVersionNumber = String.Empty
            If m_ProductRequested Is Nothing Then m_ProductRequested = String.Empty

            If m_DateOfOrder.IsNothing Then m_DateOfOrder.SetToEmpty()
        End Sub
#End Region
#Region " Derived "
#Region " Children "

#End Region
#End Region
    End Class 'InquiryIdentification
End Namespace
