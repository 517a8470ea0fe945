' Maps a payroll deduction type row, an id and a description from the dscr column, for
' DataContract transfer. Setters use the inherited SetFieldValue2. The serialization hooks send a
' blank description as absent and keep String.Empty in memory afterwards.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.PayrollDeduction
    '''<Summary>
    ''' Payroll Deduction Type
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("Connection_Company", "PayrollDeductionType",
               "payrolldeductiontype_id", "payrolldeductiontype_id")>
    Public Class PayrollDeductionType : Inherits InsObject

#Region " Data "

#Region " Fields "

        <DataField("payrolldeductiontype_id"), DataMember(Name:="PayrollDeductionTypeId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionTypeId As Integer

        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region

#Region " Properties "

        Public Property PayrollDeductionTypeId As Integer
            Get
                Return m_PayrollDeductionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_PayrollDeductionTypeId, value, "PayrollDeductionTypeId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Description, value, "Description", True)
            End Set
        End Property


#End Region

#Region " DataContract Serialization "

        ''' <summary>
        ''' A description that is Nothing, empty or whitespace becomes Nothing before writing so the
        ''' member is omitted. The next hook then turns it into String.Empty, so " " comes back as
        ''' String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' A description missing from the input is set to String.Empty instead of staying Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

#End Region

    End Class
End Namespace
