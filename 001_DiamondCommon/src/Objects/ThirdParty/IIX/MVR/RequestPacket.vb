' Builds a request holding one Entity per policy driver, each stamped with the same version id,
' transmission type and transaction user id. The Create overloads chain toward the four-argument
' driver-collection form. Along the way they fill in defaults of version 0, Interactive
' transmission and user id 0. The Image overloads take the drivers, version and transaction user
' from the image instead. Every path goes through CreateEntity, which wraps Entity.Create and sets
' the shared values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.ThirdParty.IIX

Namespace Objects.ThirdParty.IIX.MVR
    ''' <summary>
    ''' IIX Request Packet is a Holder for Application level information.
    ''' </summary>
    <DataContract(Name:="IIX_MVR_RequestPacket", [Namespace]:=Diamond.Common.Objects.SerializationNameSpace)>
    Partial Public Class RequestPacket
        Inherits InsObject

#Region " Declarations "

        ''' <summary>
        ''' EmitDefaultValue True means the member is written even when the field is Nothing, which
        ''' is its state if the property has never been read or set.
        ''' </summary>
        <DataMember(Name:="Entities", EmitDefaultValue:=True)>
        Private m_Entities As InsCollection(Of Entity)

#End Region

#Region " Properties "

        Public Property Entities As InsCollection(Of Entity)
            Get
                ' The getter creates an empty collection on first read, so callers can Add without
                ' a null check; the Create methods rely on this.
                If (Me.m_Entities Is Nothing) Then
                    Me.m_Entities = New InsCollection(Of Entity)
                End If
                Return Me.m_Entities
            End Get
            Set(value As InsCollection(Of Entity))
                Me.SetFieldValue(Of InsCollection(Of Entity))(Me.m_Entities, value, "Entities")
            End Set
        End Property

#End Region

#Region " Create "

        ''' <summary>
        ''' As a worked chain, Create(drivers) becomes Create(drivers, 0), then Create(drivers, 0,
        ''' TransmissionType.Interactive), and finally Create(drivers, 0,
        ''' TransmissionType.Interactive, 0).
        ''' </summary>
        Public Shared Overloads Function Create(drivers As InsCollection(Of Driver)) As RequestPacket
            Return Create(drivers, 0)
        End Function

        Public Shared Overloads Function Create(drivers As InsCollection(Of Driver), versionId As Integer) As RequestPacket
            Return Create(drivers, versionId, TransmissionType.Interactive)
        End Function

        Public Shared Overloads Function Create(drivers As InsCollection(Of Driver), versionId As Integer, transmissionTypeId As TransmissionType) As RequestPacket
            Return Create(drivers, versionId, transmissionTypeId, 0)
        End Function

        Public Shared Overloads Function Create(image As Image) As RequestPacket
            Return Create(image, TransmissionType.Interactive)
        End Function

        ''' <summary>
        ''' The drivers come from image.LOB.RiskLevel.Drivers and the user from TransactionUsersId,
        ''' so the image and each object along that path must be non-null.
        ''' </summary>
        Public Shared Overloads Function Create(image As Image, transmissionTypeId As TransmissionType) As RequestPacket
            Return Create(image.LOB.RiskLevel.Drivers, image.VersionId, transmissionTypeId, image.TransactionUsersId)
        End Function

        Public Shared Overloads Function Create(drivers As InsCollection(Of Driver), versionId As Integer, transmissionTypeId As TransmissionType, transactionUserId As Integer) As RequestPacket
            Dim getObj As New RequestPacket()

            ' SafeCount lets a null or empty driver collection through, which gives a packet with
            ' no entities. Drivers for which Entity.Create returns Nothing are skipped, so the
            ' packet can hold fewer entities than there are drivers.
            If (drivers.SafeCount > 0) Then
                For Each policyDriver In drivers
                    Dim driverEntity = CreateEntity(policyDriver, versionId, transmissionTypeId, transactionUserId)
                    If (driverEntity IsNot Nothing) Then
                        getObj.Entities.Add(driverEntity)
                    End If
                Next
            End If

            Return getObj
        End Function

        Public Shared Overloads Function Create(driver As Driver, versionId As Integer, transmissionTypeId As TransmissionType, transactionUserId As Integer) As RequestPacket
            Dim getObj As New RequestPacket()
            Dim driverEntity = CreateEntity(driver, versionId, transmissionTypeId, transactionUserId)
            If (driverEntity IsNot Nothing) Then
                getObj.Entities.Add(driverEntity)
            End If
            Return getObj
        End Function

        ''' <summary>
        ''' The three shared values are set only when Entity.Create returns an entity. A Nothing
        ''' result is passed back for the caller to drop.
        ''' </summary>
        Private Shared Function CreateEntity(driver As Driver, versionId As Integer, transmissionTypeId As TransmissionType, transactionUserId As Integer) As Entity
            Dim driverEntity = Entity.Create(driver)
            If (driverEntity IsNot Nothing) Then
                driverEntity.TransactionUserId = transactionUserId
                driverEntity.TransmissionTypeId = transmissionTypeId
                driverEntity.VersionId = versionId
            End If
            Return driverEntity
        End Function

#End Region

#Region " Events "

        ''' <summary>
        ''' These callbacks change no state, so the packet serializes with its fields exactly as
        ''' they stand.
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
