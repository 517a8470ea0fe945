Namespace Enums.Accounting
''' <summary>
''' Used to find the display mode of the payment item such as add or edit.
''' </summary> 
<Serializable()>
<Xml.Serialization.XmlType(Namespace:="http://www.ralrolor.com/common/enums/accounting")>
<Xml.Serialization.XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/accounting")>
<Xml.Serialization.SoapType(Namespace:="http://www.ralrolor.com/common/enums/accounting")>
<Runtime.Serialization.DataContract(Name:="PolicyPaymentsDetailPageDisplayMode")>
Public Enum PolicyPaymentsDetailPageDisplayMode
    ''' <summary>
    ''' The XML attributes above apply to XmlSerializer, which writes member names, not the
    ''' EnumMember values. Add is 0 and is the default.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")> Add
    <Runtime.Serialization.EnumMember(Value:="1")> Edit
End Enum
End Namespace
