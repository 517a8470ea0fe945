' Describes one vehicle as a data contract: year, make, model, VIN, tag state and tag number. It
' can be filled from either a claim-control vehicle or a policy vehicle. Both constructors copy
' the same five values, and neither sets TagState. The serialization callbacks omit blank strings
' on writing and set Nothing strings back to String.Empty afterwards and after reading, while
' VehYear is dropped when it is 0.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="Vehicle1")>
    Public Class Vehicle1

#Region "Properties"

        ''' <summary>
        ''' VehYear starts at 0, which EmitDefaultValue:=False leaves out, so a vehicle with no
        ''' known year sends no VehYear element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="VehYear")>
        Private m_VehYear As Integer = 0

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="VehMake")>
        Private m_VehMake As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="VehModel")>
        Private m_VehModel As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="VIN")>
        Private m_VIN As String = String.Empty

        ''' <summary>
        ''' TagState is set only through its property, because neither copying constructor fills it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="TagState")>
        Private m_TagState As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="TagNumber")>
        Private m_TagNumber As String = String.Empty

        ''' <summary>
        ''' Has no body because the field initializers already give the starting values.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The vehicle must not be Nothing. Values are copied without checks, so a Nothing make,
        ''' model, VIN or license stays Nothing in this object until a serialization callback runs.
        ''' </summary>
        Public Sub New(vehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
            Me.New()
            Me.VehYear = vehicle.Year
            Me.VehMake = vehicle.Make
            Me.VehModel = vehicle.Model
            Me.VIN = vehicle.VIN
            ' The claim-control vehicle's License becomes the tag number.
            Me.TagNumber = vehicle.License
        End Sub

        ''' <summary>
        ''' Copies the same five values as the claim-control constructor; only the source member
        ''' names differ.
        ''' </summary>
        Public Sub New(vehicle As Diamond.Common.Objects.Policy.Vehicle)
            Me.New()
            Me.VehYear = vehicle.Year
            Me.VehMake = vehicle.Make
            Me.VehModel = vehicle.Model
            ' Here the VIN comes from Vin and the tag number from LicensePlateNumber.
            Me.VIN = vehicle.Vin
            Me.TagNumber = vehicle.LicensePlateNumber
        End Sub

        Public Property VehYear() As Integer
            Get
                Return Me.m_VehYear
            End Get
            Set
                Me.m_VehYear = value
            End Set
        End Property

        Public Property VehMake() As String
            Get
                Return m_VehMake
            End Get
            Set
                m_VehMake = value
            End Set
        End Property

        Public Property VehModel() As String
            Get
                Return m_VehModel
            End Get
            Set
                m_VehModel = value
            End Set
        End Property

        Public Property VIN() As String
            Get
                Return Me.m_VIN
            End Get
            Set
                Me.m_VIN = value
            End Set
        End Property

        Public Property TagState() As String
            Get
                Return Me.m_TagState
            End Get
            Set
                Me.m_TagState = value
            End Set
        End Property


        Public Property TagNumber() As String
            Get
                Return Me.m_TagNumber
            End Get
            Set
                Me.m_TagNumber = value
            End Set
        End Property

#End Region
#Region "Serialization Methods"
        ''' <summary>
        ''' VehYear is not listed, because an Integer cannot be Nothing and is dropped only at 0. A
        ''' VIN of "" or " " is omitted from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_VehMake) Then Me.m_VehMake = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehModel) Then Me.m_VehModel = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VIN) Then Me.m_VIN = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TagState) Then Me.m_TagState = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TagNumber) Then Me.m_TagNumber = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing becomes String.Empty again. Whitespace-only values are not
        ''' restored.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_VehMake Is Nothing Then Me.m_VehMake = String.Empty
            If Me.m_VehModel Is Nothing Then Me.m_VehModel = String.Empty
            If Me.m_VIN Is Nothing Then Me.m_VIN = String.Empty
            If Me.m_TagState Is Nothing Then Me.m_TagState = String.Empty
            If Me.m_TagNumber Is Nothing Then Me.m_TagNumber = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, strings absent from the input are Nothing since initializers did not run,
        ''' and this step sets them to String.Empty. An absent VehYear reads back as 0.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_VehMake Is Nothing Then Me.m_VehMake = String.Empty
            If Me.m_VehModel Is Nothing Then Me.m_VehModel = String.Empty
            If Me.m_VIN Is Nothing Then Me.m_VIN = String.Empty
            If Me.m_TagState Is Nothing Then Me.m_TagState = String.Empty
            If Me.m_TagNumber Is Nothing Then Me.m_TagNumber = String.Empty
        End Sub

#End Region

    End Class



End Namespace
