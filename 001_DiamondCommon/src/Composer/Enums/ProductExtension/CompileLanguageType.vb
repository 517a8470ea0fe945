' Names the languages a product extension can be compiled in, as a CLS-compliant data-contract
' enum with display text such as "C#".
Imports System.Runtime.Serialization
Imports System.ComponentModel
Namespace Composer.Enums.ProductExtension
  <Serializable(), CLSCompliant(True)> _
  <DataContract(Name:="CompileLanguageType")> _
  Public Enum CompileLanguageType
    ''' <summary>
    ''' NA is zero, the value an unset field holds.
    ''' </summary>
    <EnumMember(Value:="0"), Description("N\A")> NA = 0
    <EnumMember(Value:="1"), Description("VB.NET")> VBNET = 1
    <EnumMember(Value:="2"), Description("C#")> CSHARP = 2
  End Enum
End Namespace
