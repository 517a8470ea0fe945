' Holds one vehicle from a TransUnion vehicle history report as a serializable data-contract
' object: an integer vehicle number plus six text fields, each set through the inherited
' SetFieldValue. Three serialization callbacks keep blank strings out of the output. Before
' writing, blank or whitespace-only strings become Nothing so EmitDefaultValue:=False omits them,
' and after writing or reading any Nothing string becomes String.Empty again. The contract is
' named TransUnionVehicleHistoryVehicleRecord rather than after the class, so renaming the class
' leaves the serialized name unchanged.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.TransUnionVehicleHistory

    ''' <summary>
    ''' A vehicle in a vehicle history report
    ''' </summary>
    <Serializable(), DataContract(Name:="TransUnionVehicleHistoryVehicleRecord", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class VehicleRecord
        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' This Integer field is outside the blank handling below. EmitDefaultValue:=False omits it
        ''' whenever it is 0, and a missing element reads back as 0, so after a round trip a vehicle
        ''' numbered 0 and one never numbered look the same.
        ''' </summary>
        <DataMember(Name:="VehicleNumber", EmitDefaultValue:=False)> Private m_VehicleNumber As Integer
        ''' <summary>
        ''' The Vehicle Number
        ''' </summary>
        Public Property VehicleNumber() As Integer
            Get
                Return Me.m_VehicleNumber
            End Get
            Set(ByVal value As Integer)
                ' This uses SetFieldValue(Of Integer) with the same True flag as the string
                ' setters in this class.
                SetFieldValue(Of Integer)(Me.m_VehicleNumber, value, "VehicleNumber", True)
            End Set
        End Property

        <DataMember(Name:="VIN", EmitDefaultValue:=False)> Private m_VIN As String = String.Empty
        ''' <summary>
        ''' The VIN.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return Me.m_VIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_VIN, value, "VIN", True)
            End Set
        End Property

        ''' <summary>
        ''' The year is text, not a number. Nothing here trims or validates it, and a year made only
        ''' of spaces is dropped when serialized.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)> Private m_Year As String = String.Empty
        ''' <summary>
        ''' The Year.
        ''' </summary>
        Public Property Year() As String
            Get
                Return Me.m_Year
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Year, value, "Year", True)
            End Set
        End Property

        <DataMember(Name:="Make", EmitDefaultValue:=False)> Private m_Make As String = String.Empty
        ''' <summary>
        ''' The Make.
        ''' </summary>
        Public Property Make() As String
            Get
                Return Me.m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Make, value, "Make", True)
            End Set
        End Property

        <DataMember(Name:="Model", EmitDefaultValue:=False)> Private m_Model As String = String.Empty
        ''' <summary>
        ''' The Model.
        ''' </summary>
        Public Property Model() As String
            Get
                Return Me.m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Model, value, "Model", True)
            End Set
        End Property

        ''' <summary>
        ''' The score is kept as text. Numeric ordering or thresholds need a conversion by the
        ''' caller.
        ''' </summary>
        <DataMember(Name:="Score", EmitDefaultValue:=False)> Private m_Score As String = String.Empty
        ''' <summary>
        ''' The Score.
        ''' </summary>
        Public Property Score() As String
            Get
                Return Me.m_Score
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Score, value, "Score", True)
            End Set
        End Property

        <DataMember(Name:="StatementText", EmitDefaultValue:=False)> Private m_StatementText As String = String.Empty
        ''' <summary>
        ''' The statement text.
        ''' </summary>
        Public Property StatementText() As String
            Get
                Return Me.m_StatementText
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_StatementText, value, "StatementText", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' This covers the six string fields only. m_VehicleNumber needs no entry, because
        ''' EmitDefaultValue:=False already drops a value of 0.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_VIN) Then
                Me.m_VIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Year) Then
                Me.m_Year = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Make) Then
                Me.m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Model) Then
                Me.m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Score) Then
                Me.m_Score = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_StatementText) Then
                Me.m_StatementText = Nothing
            End If
        End Sub
        ''' <summary>
        ''' This restores String.Empty after writing, so a VIN of "   " is left as String.Empty on
        ''' this object once it has been serialized.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_VIN Is Nothing Then
                Me.m_VIN = String.Empty
            End If
            If Me.m_Year Is Nothing Then
                Me.m_Year = String.Empty
            End If
            If Me.m_Make Is Nothing Then
                Me.m_Make = String.Empty
            End If
            If Me.m_Model Is Nothing Then
                Me.m_Model = String.Empty
            End If
            If Me.m_Score Is Nothing Then
                Me.m_Score = String.Empty
            End If
            If Me.m_StatementText Is Nothing Then
                Me.m_StatementText = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Missing string elements stay Nothing after reading because field initializers do not run
        ''' for deserialized objects. This sets them to String.Empty so a record read back matches a
        ''' new one.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_VIN Is Nothing Then
                Me.m_VIN = String.Empty
            End If
            If Me.m_Year Is Nothing Then
                Me.m_Year = String.Empty
            End If
            If Me.m_Make Is Nothing Then
                Me.m_Make = String.Empty
            End If
            If Me.m_Model Is Nothing Then
                Me.m_Model = String.Empty
            End If
            If Me.m_Score Is Nothing Then
                Me.m_Score = String.Empty
            End If
            If Me.m_StatementText Is Nothing Then
                Me.m_StatementText = String.Empty
            End If
        End Sub

#End Region

    End Class


End Namespace
