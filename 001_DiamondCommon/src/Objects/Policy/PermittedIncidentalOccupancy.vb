' Holds one permitted incidental occupancy row under a location. The row carries its own unit
' number, a package part number and package unit number, a display number, and its description,
' other-structure limit, premium and calculation text. Writes go through SetFieldValue, except
' that Calculation skips the call when the text is unchanged and not empty. The three string
' fields hold String.Empty in memory and turn to Nothing only during a write, so that
' EmitDefaultValue:=False leaves them out; the callbacks after a write and after a read restore
' String.Empty.
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' Changed namespace from package to policy to avoid conflict with namespace defined in 
    ''' Diamond.Common.Objects.Endorsements.Writings
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
     DataLoader("Connection_Company", "PermittedIncidentalOccupancies"), _
     DataTable("Connection_Company", "PermittedIncidentalOccupancies", "", "policy_id", "policyimage_num", "permittedincidentaloccupancies_num", "location_num")> _
    Public Class PermittedIncidentalOccupancy
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

#Region "DataContract Fields"
        ''' <summary>
        ''' UnitNum would have the PermittedIncidentalOccupanciesNum 
        ''' </summary>
        <DataField("permittedincidentaloccupancies_num")> _
        <System.Runtime.Serialization.DataMember(name:="PermittedIncidentalOccupanciesNum", EmitDefaultValue:=False)> _
        Protected m_PermittedIncidentalOccupanciesNum As IdValue

        ''' <summary>
        ''' Integer package part number, exposed for IPDetObjWithPackageUnitNum.
        ''' </summary>
        <DataField("packagepart_num")> _
        <System.Runtime.Serialization.DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Created empty on first read through PackageUnitNum, like the unit number.
        ''' </summary>
        <DataField("package_unit_num")> _
        <System.Runtime.Serialization.DataMember(name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' Typed IdValue here and part of the table key, with the same create-on-read guard as the
        ''' other numbers.
        ''' </summary>
        <DataField("location_num")> _
        <System.Runtime.Serialization.DataMember(name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As IdValue

        ''' <summary>
        ''' The only private data field; subclasses reach it only through DisplayNum.
        ''' </summary>
        <DataField("permittedincidentaloccupancies_display_num")> _
        <System.Runtime.Serialization.DataMember(name:="PermittedIncidentalOccupanciesDisplayNum", EmitDefaultValue:=False)> _
        Private m_PermittedIncidentalOccupanciesDisplayNum As Integer

        <DataField("business_description")> _
        <System.Runtime.Serialization.DataMember(name:="BusinessDescription", EmitDefaultValue:=False)> _
        Protected m_BusinessDescription As String = String.Empty

        <DataField("otherstructure_limit")> _
        <System.Runtime.Serialization.DataMember(name:="OtherStructureLimit", EmitDefaultValue:=False)> _
        Protected m_OtherStructureLimit As Decimal

        <DataField("otherstructure_description")> _
        <System.Runtime.Serialization.DataMember(name:="OtherStructureDescription", EmitDefaultValue:=False)> _
        Protected m_OtherStructureDescription As String = String.Empty

        <DataField("premium_amount")> _
        <System.Runtime.Serialization.DataMember(name:="PremiumAmount", EmitDefaultValue:=False)> _
        Protected m_PremiumAmount As Integer

        <DataField("calc")> _
        <System.Runtime.Serialization.DataMember(name:="Calculation", EmitDefaultValue:=False)> _
        Protected m_Calculation As String = String.Empty

#End Region

        ''' <summary>
        ''' Returns the DataMember name of the unit-number field, which dependent rows use to find
        ''' this row by property.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "PermittedIncidentalOccupanciesNum"
        End Function

        ''' <summary>
        ''' Returns the column name of the same unit number.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "permittedincidentaloccupancies_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithPackageUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Creates an empty IdValue on first read, so callers never get Nothing back.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_PermittedIncidentalOccupanciesNum Is Nothing Then
                    m_PermittedIncidentalOccupanciesNum = New IdValue
                End If
                Return m_PermittedIncidentalOccupanciesNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PermittedIncidentalOccupanciesNum, Value, "PermittedIncidentalOccupanciesNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Lazily created like UnitNum, so reading it on a new object already allocates the
        ''' IdValue.
        ''' </summary>
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then
                    m_LocationNum = New IdValue
                End If
                Return m_LocationNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_PermittedIncidentalOccupanciesDisplayNum; the change is recorded under that
        ''' field's contract name.
        ''' </summary>
        Public Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_PermittedIncidentalOccupanciesDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PermittedIncidentalOccupanciesDisplayNum, Value, "PermittedIncidentalOccupanciesDisplayNum", True)
            End Set
        End Property
        Public Property BusinessDescription() As String
            Get
                Return m_BusinessDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_BusinessDescription, Value, "BusinessDescription", True)
            End Set
        End Property
        Public Property OtherStructureLimit() As Decimal
            Get
                Return m_OtherStructureLimit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_OtherStructureLimit, Value, "OtherStructureLimit", True)
            End Set
        End Property
        Public Property OtherStructureDescription() As String
            Get
                Return m_OtherStructureDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_OtherStructureDescription, Value, "OtherStructureDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Held as an Integer, unlike OtherStructureLimit, which is a Decimal.
        ''' </summary>
        Public Property PremiumAmount() As Integer
            Get
                Return m_PremiumAmount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PremiumAmount, Value, "PremiumAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other setters, this one may skip SetFieldValue altogether.
        ''' </summary>
        Public Property Calculation() As String
            Get
                Return m_Calculation
            End Get
            Set(ByVal Value As String)
                'Always fire SetFieldValue when the current value is empty
                If Value <> m_Calculation OrElse
                   String.IsNullOrEmpty(m_Calculation) Then
                    ' Visual Basic's string <> treats Nothing and "" as equal. Current "x" and new
                    ' "x" therefore skip the call, while current "" and new "" still make it
                    ' through the second test.
                    SetFieldValue(m_Calculation, Value, "Calculation", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nulls all empty strings so that the XML will serialize and deserialize properly using the editor [CompressXML]
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace is dropped along with emptiness: a description of " " becomes Nothing
            ' here, is not written, and is String.Empty after the write.
            If String.IsNullOrWhiteSpace(m_BusinessDescription) Then
                m_BusinessDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OtherStructureDescription) Then
                m_OtherStructureDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Calculation) Then
                m_Calculation = Nothing
            End If
        End Sub

        'Make every string empty and not null.
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after every write, and only the fields nulled just before the write can be
            ' Nothing at this point.
            If m_BusinessDescription Is Nothing Then
                m_BusinessDescription = String.Empty
            End If

            If m_OtherStructureDescription Is Nothing Then
                m_OtherStructureDescription = String.Empty
            End If

            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The data contract serializer does not run field initializers, so any of these strings
        ''' missing from the input would otherwise stay Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_BusinessDescription Is Nothing Then
                m_BusinessDescription = String.Empty
            End If

            If m_OtherStructureDescription Is Nothing Then
                m_OtherStructureDescription = String.Empty
            End If

            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
        End Sub


    End Class ' PermittedIncidentalOccupancy

End Namespace
