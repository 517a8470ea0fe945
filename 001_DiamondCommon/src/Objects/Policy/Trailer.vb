' Represents one trailer row of a policy image, keyed in its DataTable attribute by policy_id,
' policyimage_num and trailer_num, as a serializable object with column and data contract names on
' each field. Its unit number is the trailer number, exposed through UnitNum and named TrailerNum
' and trailer_num by the IPDetObjWithUnitNum members. Setters go through SetFieldValue. The three
' text fields are set to Nothing when blank before writing and returned to String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable( _
    "Connection_Company", _
    "Trailer", _
    "", _
    "policy_id", "policyimage_num", "trailer_num")> _
    Public Class Trailer
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Backs UnitNum; the name TrailerNum appears in the DataMember, in
        ''' ParentUnitNumPropertyName and in the setter literal, while the property itself is
        ''' UnitNum.
        ''' </summary>
        <DataField("trailer_num"), DataMember(Name:="TrailerNum", EmitDefaultValue:=False)> _
        Protected m_TrailerNum As IdValue
        ''' <summary>
        ''' The member names drop the trailer prefix the columns use, so trailer_year is written as
        ''' Year.
        ''' </summary>
        <DataField("trailer_year"), DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As Integer
        <DataField("trailer_manufacturer"), DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> _
        Protected m_Manufacturer As String = String.Empty
        <DataField("trailer_model"), DataMember(Name:="Model", EmitDefaultValue:=False)> _
        Protected m_Model As String = String.Empty
        <DataField("trailer_serialnumber"), DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> _
        Protected m_SerialNumber As String = String.Empty
        ''' <summary>
        ''' With EmitDefaultValue:=False an amount of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("trailer_amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        ''' <summary>
        ''' Returns the column holding this object's own unit number, the counterpart of the
        ''' property name returned by ParentUnitNumPropertyName.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "trailer_num"
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "TrailerNum"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates and keeps an IdValue on first read, so UnitNum never hands Nothing to
                ' its caller.
                If m_TrailerNum Is Nothing Then m_TrailerNum = New IdValue
                Return m_TrailerNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_TrailerNum, value, "TrailerNum", True)
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Manufacturer() As String
            Get
                Return m_Manufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Manufacturer, value, "Manufacturer", True)
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' A blank Manufacturer, Model or SerialNumber becomes Nothing so it is left out of the
        ''' output. Year and Amount need no step, since EmitDefaultValue:=False already skips zero.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Restores String.Empty for text members missing from the input, since field initializers
        ''' do not run on deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        End Sub

#End Region

    End Class
End Namespace
