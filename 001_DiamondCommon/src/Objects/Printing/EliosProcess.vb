' Holds one EliosProcess row of the Connection_Company table as an object that can be both
' persisted and sent as a data contract. Each protected field carries a DataField column name and
' a DataMember contract name. Reads return the field directly, while writes pass through the
' inherited SetFieldValue. Three callbacks wrap each serialization pass. Before writing, a blank
' FormNumber becomes Nothing. After writing and after reading, Nothing becomes an empty string, so
' FormNumber is String.Empty once the object has been through either pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    ''' <summary>
    ''' The contract namespace is part of every serialized element name, so changing it breaks the
    ''' match with any peer that reads or writes this contract under the current name.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    <DataTable("Connection_Company", "EliosProcess", "eliosprocess_id", "eliosprocess_id")>
    Public Class EliosProcess
        Inherits InsPolicyObject

#Region " Declarations "

        ''' <summary>
        ''' With EmitDefaultValue:=False, an integer field holding 0 is left out of the serialized
        ''' output. On reading, a missing member stays 0, so a 0 that was sent and a 0 that was
        ''' never sent look the same.
        ''' </summary>
        <DataField("eliosprocess_id")>
        <DataMember(Name:="EliosProcessId", EmitDefaultValue:=False)>
        Protected m_EliosProcessId As Integer

        <DataField("eliosactioncode_id")>
        <DataMember(Name:="EliosActionCodeId", EmitDefaultValue:=False)>
        Protected m_EliosActionCodeId As Integer

        <DataField("eliosprocessstatus_id")>
        <DataMember(Name:="EliosProcessStatusId", EmitDefaultValue:=False)>
        Protected m_EliosProcessStatusId As Integer

        <DataField("risk_num")>
        <DataMember(Name:="RiskNum", EmitDefaultValue:=False)>
        Protected m_RiskNum As Integer

        <DataField("formversion_id")>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Protected m_FormVersionId As Integer

        <DataField("policyform_num")>
        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Protected m_PolicyFormNum As Integer

        ''' <summary>
        ''' The 1/1/1800 start value is set only when a constructor runs. It differs from the Date
        ''' default, so it is still written despite EmitDefaultValue:=False. Data-contract reading
        ''' skips field initializers, so a payload without ProcessedDate yields Date.MinValue, not
        ''' 1/1/1800.
        ''' </summary>
        <DataField("processed_date")>
        <DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)>
        Protected m_ProcessedDate As Date = #1/1/1800#

        <DataField("form_number", True)>
        <DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
        Protected m_FormNumber As String

        <DataField("currentcarrier_id")>
        <DataMember(Name:="CurrentCarrierId", EmitDefaultValue:=False)>
        Protected m_CurrentCarrierId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' EliosProcess ID
        ''' </summary>
        Public Property EliosProcessId() As Integer
            Get
                Return m_EliosProcessId
            End Get
            Set(ByVal value As Integer)
                ' Every setter hands the field, the new value and the property name to
                ' SetFieldValue instead of assigning. A new property should follow the same call
                ' so it gets whatever the base class does there.
                Me.SetFieldValue(m_EliosProcessId, value, "EliosProcessId", True)
            End Set
        End Property

        ''' <summary>
        ''' EliosActionCode ID
        ''' </summary>
        Public Property EliosActionCodeId() As Integer
            Get
                Return m_EliosActionCodeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_EliosActionCodeId, value, "EliosActionCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' EliosProcessStatus ID
        ''' </summary>
        Public Property EliosProcessStatusId() As Integer
            Get
                Return m_EliosProcessStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_EliosProcessStatusId, value, "EliosProcessStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' RiskNum
        ''' </summary>
        Public Property RiskNum() As Integer
            Get
                Return m_RiskNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_RiskNum, value, "RiskNum", True)
            End Set
        End Property

        ''' <summary>
        ''' FormVersion ID
        ''' </summary>
        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_FormVersionId, value, "FormVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyForm Number
        ''' </summary>
        Public Property PolicyFormNum() As Integer
            Get
                Return m_PolicyFormNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyFormNum, value, "PolicyFormNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Processed Date
        ''' </summary>
        Public Property ProcessedDate() As Date
            Get
                Return m_ProcessedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(m_ProcessedDate, value, "ProcessedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Form Number
        ''' </summary>
        Public Property FormNumber() As String
            Get
                Return m_FormNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FormNumber, value, "FormNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' CurrentCarrierId
        ''' </summary>
        Public Property CurrentCarrierId() As Integer
            Get
                Return m_CurrentCarrierId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_CurrentCarrierId, value, "CurrentCarrierId", True)
            End Set
        End Property

#End Region

#Region " Non-Serialized "

#End Region

#Region " Serialization "

        ' Serialization Callbacks

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' set "empty string" to hard null when serializing
            If String.IsNullOrWhiteSpace(m_FormNumber) Then m_FormNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs right after writing and undoes OnSerializingMethod, which changed the live field
        ''' rather than a copy. Without this step, a blank FormNumber would stay Nothing in memory.
        ''' Example: "  " becomes Nothing, is left out of the output, then becomes "" here, so the
        ''' original whitespace is lost.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set "hard null" back to "empty string" after serializing
            If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A FormNumber missing from the payload arrives as Nothing, and no constructor runs
            ' during data-contract reading. This line is therefore where a received object gets
            ' its empty-string value.
            If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
        End Sub

#End Region

#Region " Constructor(s) "

#End Region

    End Class
End Namespace
