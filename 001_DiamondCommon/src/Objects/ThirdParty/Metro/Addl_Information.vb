Imports System.Runtime.Serialization
Imports Diamond.Common.Services.MessageHandling

Namespace Objects.ThirdParty.Metro
''' <summary>
''' Addl_Information object that can include all necessary information for a specific Metro transaction.
''' </summary>
''' <remarks>
''' This class is not intended to contain exhaustive data.  Specific fields need to be added to this class as they are needed.
''' The WebTransactionXML class already contains fields for Details and DataValue.  The Details field will contain generic and/or
''' unique column information for a specific transaction.  The DataValue field will contain unique column information that belongs
''' to the corresponding Details column.
''' </remarks>
<Serializable(),
 DataContract(Name:="Addl_Information", Namespace:="http://www.metroreporting.com")>
Public Class Addl_Information

    ''' <summary>
    ''' 1/1/1800 is not Date's default value (1/1/0001), so EmitDefaultValue:=False still writes it.
    ''' A payload that omits StartDate deserializes to 1/1/0001, not 1/1/1800, because field
    ''' initializers are not run.
    ''' </summary>
    <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
    Private m_StartDate As Date = #1/1/1800#
    ''' <summary>
    ''' Follows the same default-value rule as StartDate.
    ''' </summary>
    <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
    Private m_EndDate As Date = #1/1/1800#

    Public Property StartDate() As Date
        Get
            Return m_StartDate
        End Get
        Set(ByVal value As Date)
            m_StartDate = value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return m_EndDate
        End Get
        Set(ByVal value As Date)
            m_EndDate = value
        End Set
    End Property

End Class

End Namespace
