' Single-member enum naming the Modifier kind of processing data, which is 0 and therefore also
' the default.
#Region " Imports "

Imports System.Runtime.Serialization


#End Region

Namespace Enums

#Region " AIProcessingData Enumerator "

	<Serializable, DataContract(Name:="AIProcessingData")>
	Public Enum AIProcessingData
		<EnumMember(Value:="0")> Modifier
	End Enum

#End Region

End Namespace
