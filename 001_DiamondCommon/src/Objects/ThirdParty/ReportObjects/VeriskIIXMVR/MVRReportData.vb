' Holds a driver report as data contracts: MVRReportData gathers a policy number, a state name, a
' GeneralReport, a DriverLicense, a ViolationsType summary and a collection of Violation entries.
' Most string fields follow a three-step cycle: blank values are set to Nothing before writing so
' EmitDefaultValue:=False omits them, String.Empty is restored after writing, and missing members
' are filled with String.Empty after reading. Nested objects are created lazily by their getters.
' MVRReportData exposes them through a cached Children registry of named getter and setter pairs.
Imports Diamond.Common.Objects.ThirdParty.ReportObjects
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.VeriskIIXMVR

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ViolationsType
        Inherits InsObject

#Region " Declarations "
        ''' <summary>
        ''' These initializers only apply to objects built with New. DataContractSerializer does not
        ''' run them when it creates an instance, which is why OnDeserializedMethod fills the fields
        ''' again.
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)> Private m_Code As String = String.Empty
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String = String.Empty
        ''' <summary>
        ''' PointTotal is kept as raw text; nothing in this class parses it or checks that it is a
        ''' number.
        ''' </summary>
        <DataMember(Name:="PointTotal", EmitDefaultValue:=False)> Private m_PointTotal As String = String.Empty
#End Region

#Region " Properties "

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property PointTotal() As String
            Get
                Return m_PointTotal
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PointTotal, value, "PointTotal", True)
            End Set
        End Property
#End Region
#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Example: Code = "  " is set to Nothing here and left out of the output. It then
            ' comes back as String.Empty after OnSerializedMethod, so whitespace-only text does
            ' not survive a write, even in the instance that was written.
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_PointTotal) Then m_PointTotal = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs once the write has finished, so callers of the properties see String.Empty
            ' again rather than the Nothing set for serialization.
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PointTotal Is Nothing Then m_PointTotal = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' A member absent from the payload leaves its field Nothing; this maps it to
            ' String.Empty, which matches a newly constructed object.
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PointTotal Is Nothing Then m_PointTotal = String.Empty
        End Sub
#End Region
    End Class


    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Violation
        Inherits InsObject

#Region " Declarations "
        ''' <summary>
        ''' Dates and points are stored as the strings received; this class enforces no date or
        ''' number format on them.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As String = String.Empty
        <DataMember(Name:="ViolationDate", EmitDefaultValue:=False)> Private m_ViolationDate As String = String.Empty
        <DataMember(Name:="ConvictionDate", EmitDefaultValue:=False)> Private m_ConvictionDate As String = String.Empty
        <DataMember(Name:="StateAssignedCode", EmitDefaultValue:=False)> Private m_StateAssignedCode As String = String.Empty
        <DataMember(Name:="CustomCode", EmitDefaultValue:=False)> Private m_CustomCode As String = String.Empty
        <DataMember(Name:="Detail", EmitDefaultValue:=False)> Private m_Detail As String = String.Empty
        <DataMember(Name:="Points", EmitDefaultValue:=False)> Private m_Points As String = String.Empty
#End Region

#Region " Properties "

        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Type, value, "Type", True)
            End Set
        End Property
        Public Property ViolationDate() As String
            Get
                Return m_ViolationDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ViolationDate, value, "ViolationDate", True)
            End Set
        End Property
        Public Property ConvictionDate() As String
            Get
                Return m_ConvictionDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConvictionDate, value, "ConvictionDate", True)
            End Set
        End Property
        Public Property StateAssignedCode() As String
            Get
                Return m_StateAssignedCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateAssignedCode, value, "StateAssignedCode", True)
            End Set
        End Property
        Public Property CustomCode() As String
            Get
                Return m_CustomCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomCode, value, "CustomCode", True)
            End Set
        End Property
        Public Property Detail() As String
            Get
                Return m_Detail
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Detail, value, "Detail", True)
            End Set
        End Property
        Public Property Points() As String
            Get
                Return m_Points
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Points, value, "Points", True)
            End Set
        End Property

#End Region
#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Blank values of these five fields become Nothing so they are omitted from the
            ' output; OnSerializedMethod restores the same five fields afterwards.
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_ViolationDate) Then m_ViolationDate = Nothing
            If String.IsNullOrWhiteSpace(m_ConvictionDate) Then m_ConvictionDate = Nothing
            If String.IsNullOrWhiteSpace(m_Detail) Then m_Detail = Nothing
            If String.IsNullOrWhiteSpace(m_Points) Then m_Points = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Type Is Nothing Then m_Type = String.Empty
            If m_ViolationDate Is Nothing Then m_ViolationDate = String.Empty
            If m_ConvictionDate Is Nothing Then m_ConvictionDate = String.Empty
            If m_Detail Is Nothing Then m_Detail = String.Empty
            If m_Points Is Nothing Then m_Points = String.Empty
        End Sub

        ''' <summary>
        ''' Fills these fields with String.Empty when the payload omitted them.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' This covers all seven fields, including StateAssignedCode and CustomCode, so every
            ' property of this class reads as a string after a read.
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_ViolationDate Is Nothing Then m_ViolationDate = String.Empty
            If m_ConvictionDate Is Nothing Then m_ConvictionDate = String.Empty
            If m_StateAssignedCode Is Nothing Then m_StateAssignedCode = String.Empty
            If m_CustomCode Is Nothing Then m_CustomCode = String.Empty
            If m_Detail Is Nothing Then m_Detail = String.Empty
            If m_Points Is Nothing Then m_Points = String.Empty
        End Sub
#End Region
    End Class

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Violation))>
    Partial Public Class MVRReportData
        Inherits InsObject

#Region " Declarations "
        ''' <summary>
        ''' PolicyNumber and StateName are plain strings. The nested report parts below are
        ''' reference fields that stay Nothing until their getter creates them.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> Private m_StateName As String = String.Empty
        ''' <summary>
        ''' This field is left Nothing when the payload omits it; because the GeneralReport getter
        ''' creates an instance on demand, the property itself never returns Nothing.
        ''' </summary>
        <DataMember(Name:="GeneralReport", EmitDefaultValue:=False)> Private m_GeneralReport As GeneralReport
        ''' <summary>
        ''' Caches the Children registry. The field has no DataMember and is marked NonSerialized,
        ''' so it is not written, and after a read it is rebuilt on the first Children access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of MVRReportData)
        <DataMember(Name:="ViolationsType", EmitDefaultValue:=False)> Private m_ViolationsType As ViolationsType
        <DataMember(Name:="DriverLicense", EmitDefaultValue:=False)> Private m_DriverLicense As DriverLicense
#End Region

#Region " Properties "

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateName, value, "StateName", True)
            End Set
        End Property

        Public Property GeneralReport() As GeneralReport
            Get
                ' On first read, a new GeneralReport is created and ResetIsChanged is called on it
                ' before it is stored and returned. The field is assigned directly here, so this
                ' path does not go through SetFieldValue.
                If (m_GeneralReport Is Nothing) Then
                    m_GeneralReport = New GeneralReport()
                    m_GeneralReport.ResetIsChanged()
                End If
                Return m_GeneralReport
            End Get

            Set(ByVal value As GeneralReport)
                SetFieldValue(m_GeneralReport, value, "GeneralReport", False)
            End Set
        End Property
        ''' <summary>
        ''' This field is still a serialized data member named Violations even though it is declared
        ''' among the properties. It is Protected, so derived classes can reach it directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Violations", EmitDefaultValue:=False)>
        Protected m_Violations As InsCollection(Of Violation)

        Public Property Violations() As InsCollection(Of Violation)
            Get
                ' Unlike the other lazy getters, this one stores the new collection without
                ' calling ResetIsChanged on it.
                If m_Violations Is Nothing Then m_Violations = New InsCollection(Of Violation)
                Return m_Violations
            End Get
            Set(ByVal value As InsCollection(Of Violation))
                SetFieldValue(m_Violations, value, "Violations", False)
            End Set
        End Property

        Public Property ViolationsType() As ViolationsType
            Get
                ' This follows the same lazy pattern as GeneralReport: the new instance gets
                ' ResetIsChanged and is assigned to the field directly.
                If (m_ViolationsType Is Nothing) Then
                    m_ViolationsType = New ViolationsType()
                    m_ViolationsType.ResetIsChanged()
                End If
                Return m_ViolationsType
            End Get

            Set(ByVal value As ViolationsType)
                SetFieldValue(m_ViolationsType, value, "ViolationsType", False)
            End Set
        End Property

        Public Property DriverLicense() As DriverLicense
            Get
                ' Same lazy creation as the other nested parts, so DriverLicense is non-Nothing
                ' whenever it is read through the property.
                If (m_DriverLicense Is Nothing) Then
                    m_DriverLicense = New DriverLicense()
                    m_DriverLicense.ResetIsChanged()
                End If
                Return m_DriverLicense
            End Get

            Set(ByVal value As DriverLicense)
                SetFieldValue(m_DriverLicense, value, "DriverLicense", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The registry is built once and cached. It extends MyBase.Children with four
                ' named entries, each a getter and setter lambda over an MVRReportData instance.
                ' Because the getters are the lazy properties above, reading an entry through the
                ' registry creates that child if it was missing.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of MVRReportData)(MyBase.Children)
                    m_Children.Add(Of GeneralReport)("GeneralReport", Function(x) x.GeneralReport, Sub(x, y) x.GeneralReport = y)
                    m_Children.Add(Of InsCollection(Of Violation))("Violations", Function(x) x.Violations, Sub(x, y) x.Violations = y)
                    m_Children.Add(Of DriverLicense)("DriverLicense", Function(x) x.DriverLicense, Sub(x, y) x.DriverLicense = y)
                    m_Children.Add(Of ViolationsType)("ViolationsType", Function(x) x.ViolationsType, Sub(x, y) x.ViolationsType = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Only PolicyNumber is nulled when blank. StateName is written as it stands, so an
            ' empty StateName still appears in the output.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' StateName is filled here too, so both string properties read as String.Empty after a
            ' read that omitted them.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty

        End Sub

#End Region

    End Class
End Namespace
