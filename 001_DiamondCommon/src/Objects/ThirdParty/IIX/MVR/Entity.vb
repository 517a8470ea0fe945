Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.ThirdParty.IIX

Namespace Objects.ThirdParty.IIX.MVR
    ''' <summary>
    ''' Temporary holding object used for MVRType job
    ''' </summary>
    <DataContract(Name:="IIX_Request_MVR_Entity", [Namespace]:=Diamond.Common.Objects.SerializationNameSpace)>
    Public Class Entity
        Inherits Name

#Region " Declarations "

        ''' <summary>
        ''' With EmitDefaultValue False, a ReportDate left at Date.MinValue, the Date default, is
        ''' not written to the serialized payload, and after deserialization it reads back as
        ''' MinValue.
        ''' </summary>
        <DataMember(Name:="ReportDate", EmitDefaultValue:=False)>
        Protected m_ReportDate As Date

        ''' <summary>
        ''' An unset Status holds the enum's zero value, which is the default, so it is left out of
        ''' the payload in the same way.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As MotorVehicleReportStatus

        ''' <summary>
        ''' This and the Integer fields below are left out of the payload when they are 0. For
        ''' example, a UnitNumber of 0 is not written and reads back as 0 on the other side.
        ''' </summary>
        <DataMember(Name:="TransactionUserId", EmitDefaultValue:=False)>
        Protected m_TransactionUserId As Integer

        <DataMember(Name:="TransmissionTypeId", EmitDefaultValue:=False)>
        Protected m_TransmissionTypeId As Integer

        <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)>
        Protected m_UnitNumber As Integer

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        <DataMember(Name:="LicenseStatus", EmitDefaultValue:=False)>
        Protected m_LicenseStatus As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' The getter stores its empty collection in this field. So merely reading
        ''' AccidentViolations before serialization causes an empty collection to be written, while
        ''' a field that was never touched stays Nothing and is left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AccidentViolations", EmitDefaultValue:=False)>
        Protected m_AccidentViolations As InsCollection(Of AccidentViolation)
        ''' <summary>
        ''' The driver's violations copied for the report. The getter creates an empty collection
        ''' when needed, so it never returns Nothing.
        ''' </summary>
        Public Property AccidentViolations As InsCollection(Of AccidentViolation)
            Get
                If (Me.m_AccidentViolations Is Nothing) Then
                    Me.m_AccidentViolations = New InsCollection(Of AccidentViolation)
                End If
                Return Me.m_AccidentViolations
            End Get
            Set(value As InsCollection(Of AccidentViolation))
                ' Unlike the other setters, this call passes no fourth argument to SetFieldValue.
                ' Assigning Nothing is accepted, and the next get replaces it with a new empty
                ' collection.
                Me.SetFieldValue(Of InsCollection(Of AccidentViolation))(m_AccidentViolations, value, "AccidentViolations")
            End Set
        End Property

        Public Property ReportDate As Date
            Get
                Return Me.m_ReportDate
            End Get
            Set(value As Date)
                MyBase.SetFieldValue(Of Date)(m_ReportDate, value, "ReportDate", False)
            End Set
        End Property

        Public Property Status As MotorVehicleReportStatus
            Get
                Return Me.m_Status
            End Get
            Set(value As MotorVehicleReportStatus)
                MyBase.SetFieldValue(Of MotorVehicleReportStatus)(m_Status, value, "Status", False)
            End Set
        End Property

        Public Property TransactionUserId As Integer
            Get
                Return Me.m_TransactionUserId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransactionUserId, value, "TransactionUserId", False)
            End Set
        End Property

        Public Property TransmissionTypeId As Integer
            Get
                Return Me.m_TransmissionTypeId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransmissionTypeId, value, "TransmissionTypeId", False)
            End Set
        End Property

        Public Property UnitNumber As Integer
            Get
                Return Me.m_UnitNumber
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_UnitNumber, value, "UnitNumber", False)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_VersionId, value, "VersionId", False)
            End Set
        End Property

        ''' <summary>
        ''' The property is named LicenseStatusId, but the field, the serialized name and the
        ''' SetFieldValue name are all LicenseStatus. Changing the DataMember name would break
        ''' existing payloads.
        ''' </summary>
        Public Property LicenseStatusId As Integer
            Get
                Return Me.m_LicenseStatus
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_LicenseStatus, value, "LicenseStatus", False)
            End Set
        End Property

#End Region

#Region " Create "

        ''' <summary>
        ''' The driver must not be Nothing. If the TryCast of the copied AccidentViolations fails,
        ''' Nothing is assigned and the getter later supplies an empty collection.
        ''' TransactionUserId, TransmissionTypeId and VersionId stay 0 here and are set by
        ''' RequestPacket.CreateEntity.
        ''' </summary>
        Public Shared Shadows Function Create(driver As Driver) As Entity
            ' The new Entity starts with every Integer at 0, ReportDate at Date.MinValue and
            ' Status at its zero value until the assignments below run.
            Dim getObj As New Entity()
            ' Fill runs first, so the four key assignments that follow are the values kept, even
            ' if Fill also sets any of them.
            getObj.Fill(driver.Name, False)

            getObj.PolicyId = driver.PolicyId
            getObj.PolicyImageNum = driver.PolicyImageNum
            getObj.PackagePartNum = driver.PackagePartNum
            ' The driver's UnitNum is copied under a different name, UnitNumber.
            getObj.UnitNumber = driver.UnitNum

            'Used for Claim Data
            getObj.AccidentViolations = TryCast(driver.AccidentViolations.MakeCopy, InsCollection(Of AccidentViolation))
            ' The value is copied as a plain Integer, so a driver whose LicenseStatusId is 0
            ' produces an Entity that omits LicenseStatus when serialized.
            getObj.LicenseStatusId = driver.LicenseStatusId

            Return getObj
        End Function

#End Region

#Region " Events "

        ''' <summary>
        ''' The serializer calls these three hooks before serializing, after serializing and after
        ''' deserializing. All three bodies are empty, so they change no state. A deserialized
        ''' Entity with no AccidentViolations in its payload gets a collection only when the
        ''' property is first read.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
