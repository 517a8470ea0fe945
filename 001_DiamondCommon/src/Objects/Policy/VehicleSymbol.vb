Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' A symbol row for one vehicle, identified by vehiclesymbol_num within vehicle_num. Blank
    ''' symbol text is nulled before writing and turned back into empty strings afterwards and after
    ''' reading.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "VehicleSymbol", "", "policy_id", "policyimage_num", "vehicle_num", "vehiclesymbol_num")>
    <DataFieldMissing("added_date", "pcadded_date", "last_modified_date")>
    Public Class VehicleSymbol
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum
        Implements Interfaces.IPDetObjWithUnitNum

        ''' <summary>
        ''' Private, unlike the other fields, so subclasses reach it only through UnitNum.
        ''' </summary>
        <DataField("vehiclesymbol_num")>
        <DataMember(Name:="VehicleSymbolNum", EmitDefaultValue:=False)>
        Private m_VehicleSymbolNum As IdValue

        ''' <summary>
        ''' This is an Integer here, while VehicleRatingData maps the same vehicle_num column to an
        ''' IdValue. Convert when copying between the two.
        ''' </summary>
        <DataField("vehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Protected Shadows m_VehicleNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected Shadows m_PackagePartNum As Integer 'NOTE: This is part of the PLN primary key for the table we are storing in.

        <DataField("useroverride_symbol")>
        <DataMember(Name:="UserOverrideSymbol", EmitDefaultValue:=False)>
        Protected m_UserOverrideSymbol As String

        <DataField("systemgenerated_symbol")>
        <DataMember(Name:="SystemGeneratedSymbol", EmitDefaultValue:=False)>
        Protected m_SystemGeneratedSymbol As String

        <DataField("vehiclesymbolcoveragetype_id")>
        <DataMember(Name:="VehicleSymbolCoverageTypeId", EmitDefaultValue:=False)>
        Protected m_VehicleSymbolCoverageTypeId As Integer

        <DataField("systemgenerated_symbol_vehicleinfolookuptype_id")>
        <DataMember(Name:="SystemGeneratedSymbolVehicleInfoLookupTypeId", EmitDefaultValue:=False)>
        Protected m_SystemGeneratedSymbolVehicleInfoLookupTypeId As Integer

        ''' <summary>
        ''' The parent unit is the vehicle, so these name vehicle_num. UnitNum below returns this
        ''' row's own symbol number instead.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "VehicleNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "vehicle_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Returns m_VehicleSymbolNum, created empty on first read instead of returning Nothing.
        ''' That assignment bypasses SetFieldValue.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_VehicleSymbolNum Is Nothing Then
                    m_VehicleSymbolNum = New IdValue
                End If
                Return m_VehicleSymbolNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_VehicleSymbolNum, value, "VehicleSymbolNum", True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        Public Shadows Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Overridable Shadows Property UserOverrideSymbol As String
            Get
                Return m_UserOverrideSymbol
            End Get
            Set(value As String)
                SetFieldValue(m_UserOverrideSymbol, value, "UserOverrideSymbol", True)
            End Set
        End Property

        ''' <summary>
        ''' Is the symbol that is generated from the rating object and replaces any 
        ''' symbol code that a user may enter. The reason is so that any algorithm 
        ''' change can be changed in only one place. Also, during the policy processing 
        ''' subsystem, only one table need be picked up and if the user overrides the 
        ''' symbol, the user's entered symbol will be copied from this column into the 
        ''' user override column for editing by the user. A value will be set in this
        ''' column for every image of the policy (except for new business applications 
        ''' that might be saved while symboling is being skipped).
        ''' </summary>
        Public Overridable Shadows Property SystemGeneratedSymbol As String
            Get
                Return m_SystemGeneratedSymbol
            End Get
            Set(value As String)
                SetFieldValue(m_SystemGeneratedSymbol, value, "SystemGeneratedSymbol", True)
            End Set
        End Property

        ''' <summary>
        ''' ID from the vehiclesymbolcoveragetypes table that ties to the given 
        ''' coverage for which the symbol is calculated. Initially from the symboling 
        ''' look up tables, 1=Liability (there is no distinction between bodily injury 
        ''' and property damage so we've used the PD coverage to get the limit/deductible 
        ''' if needed)...2=OtherThanCollision...3=Collision
        ''' </summary>
        Public Overridable Shadows Property VehicleSymbolCoverageTypeId As Integer
            Get
                Return m_VehicleSymbolCoverageTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VehicleSymbolCoverageTypeId, value, "VehicleSymbolCoverageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The value from the vehicleinfolookuptypes table that shows what lookup 
        ''' table the current symbol came from and currently that includes 
        ''' 1=current year and previous model year, 
        ''' 2=models within 1-3 years of the current model year, 
        ''' 3=models 4-6 years before the current model year, 
        ''' 4=models 7-10 years before the current model year, 
        ''' 5=models 11-15 years before the current model year, 
        ''' 6=models 16 years and earlier. 
        ''' This is useful for renewals and packaging when symbols are initially set.
        ''' </summary>
        Public Overridable Shadows Property SystemGeneratedSymbolVehicleInfoLookupTypeId As Integer
            Get
                Return m_SystemGeneratedSymbolVehicleInfoLookupTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SystemGeneratedSymbolVehicleInfoLookupTypeId, value, "SystemGeneratedSymbolVehicleInfoLookupTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns only the override symbol. A row holding only a system-generated symbol yields
        ''' empty text or Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return UserOverrideSymbol
        End Function

        ''' <summary>
        ''' Blank or whitespace-only symbols become Nothing so that EmitDefaultValue:=False drops
        ''' them from the payload. For example, "  " is not sent and reads back as "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserOverrideSymbol) Then
                m_UserOverrideSymbol = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SystemGeneratedSymbol) Then
                m_SystemGeneratedSymbol = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts empty strings back after writing, so this instance still holds non-null symbols
        ''' once serialization is done.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_UserOverrideSymbol Is Nothing Then
                m_UserOverrideSymbol = String.Empty
            End If
            If m_SystemGeneratedSymbol Is Nothing Then
                m_SystemGeneratedSymbol = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A symbol missing from the payload arrives as Nothing. Turning it into an empty string
        ''' gives the same state OnSerialized leaves, so callers need not test for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_UserOverrideSymbol Is Nothing Then
                m_UserOverrideSymbol = String.Empty
            End If
            If m_SystemGeneratedSymbol Is Nothing Then
                m_SystemGeneratedSymbol = String.Empty
            End If
        End Sub
    End Class
End Namespace
