' These extension helpers read ChoicePoint account options by option type, either from an account
' or directly from its options collection. They also list the product types attached to an option
' type through ProductTypeAttribute. The account overloads guard against a null account and an
' empty list, then delegate to the collection overloads. Those return the first matching option's
' value or enabled flag.
Imports System.Reflection
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Namespace Objects.ThirdParty

    Public Module Extensions

        <System.Runtime.CompilerServices.Extension()>
        Public Function GetOptionValue(instance As ChoicePointAccount, accountOptionTypeId As AccountOptionType) As String

            ' A null account or one with no options yields String.Empty, the same result as an
            ' option type that is not found.
            If (instance IsNot Nothing AndAlso instance.Options.SafeCount > 0) Then
                Return instance.Options.GetOptionValue(accountOptionTypeId)
            End If

            Return String.Empty

        End Function

        <System.Runtime.CompilerServices.Extension()>
        Public Function IsOptionEnabled(instance As ChoicePointAccount, accountOptionTypeId As AccountOptionType) As Boolean

            ' A null account or an empty option list gives False without searching.
            If (instance IsNot Nothing AndAlso instance.Options.Count > 0) Then
                Return instance.Options.IsOptionEnabled(accountOptionTypeId)
            End If

            Return False

        End Function

        <System.Runtime.CompilerServices.Extension()>
        Public Function GetOptionValue(instance As InsCollection(Of ChoicePointAccountOptionType), accountOptionTypeId As AccountOptionType) As String

            If (instance.SafeCount > 0) Then
                ' FirstOrDefault takes the first option with this type id, so if a type appears
                ' twice the later entries are ignored.
                Dim result = instance.FirstOrDefault(Function(x) x.ChoicePointAccountOptionTypeId = accountOptionTypeId)
                If (result IsNot Nothing) Then
                    Return result.Value.SafeValue
                End If
            End If

            Return String.Empty

        End Function
        <System.Runtime.CompilerServices.Extension()>
        Public Function GetProductTypes(instance As AccountOptionType) As List(Of ProductType)
            Dim theType = GetType(AccountOptionType)
            ' IsDefined rejects values with no named enum member, for which GetField would find no
            ' field; such values fall through to an empty list.
            If [Enum].IsDefined(theType, instance) Then
                Dim memberInfo = theType.GetField(instance.ToString)
                Dim attributes = memberInfo.GetCustomAttributes(GetType(ProductTypeAttribute), False)

                ' Exactly one ProductTypeAttribute is required, otherwise the result is an empty
                ' list. ToList returns a new list the caller can change.
                If (attributes.Length = 1) Then
                    Return CType(attributes.First, ProductTypeAttribute).ProductTypes.ToList
                End If

            End If

            Return New List(Of ProductType)

        End Function


        <System.Runtime.CompilerServices.Extension()>
        Public Function IsOptionEnabled(instance As InsCollection(Of ChoicePointAccountOptionType), accountOptionTypeId As AccountOptionType) As Boolean

            If (instance.SafeCount > 0) Then
                Dim result = instance.FirstOrDefault(Function(x) x.ChoicePointAccountOptionTypeId = accountOptionTypeId)
                If (result IsNot Nothing) Then
                    Return result.IsEnabled
                End If
            End If

            Return False

        End Function

    End Module

End Namespace
