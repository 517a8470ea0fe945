Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Persistence
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.StaticDataManager.Objects.Interfaces

Namespace Global.Diamond.Common.StaticDataManager.Helpers

    ''' <summary>
    ''' Filters the configurable static data lists (coverage codes, modifier types and options,
    ''' liquor liability class codes, inclusion/exclusion types) by the exclusions that SystemData
    ''' holds for the policy in a StaticDataConfiguration.
    ''' </summary>
    Public Module Support

        ''' <summary>
        ''' Returns the items of values that no exclusion removes. An exclusion version applies when
        ''' its configuration type and level match, its company-state-LOB is the policy's, the
        ''' policy's transaction effective date lies in [ConfigurationStartDate, ConfigurationEndDate)
        ''' and every one of its detail conditions holds; it then removes the item whose Id is its
        ''' ExcludedValue. With no configuration, no image or no SystemData the list comes back as
        ''' it is.
        ''' </summary>
        Public Function StaticDataConfigurationGetValues(Of T As {IInsObject, IKeyField})(ByVal values As InsCollection(Of T),
                                                                                        ByVal staticDataConfiguration As StaticDataConfiguration,
                                                                                        ByVal staticDataConfigurationType As Enums.StaticDataConfigurationType,
                                                                                        ByVal userCategoryId As Integer,
                                                                                        ByVal systemData As SystemData) As InsCollection(Of T)
            If values Is Nothing OrElse staticDataConfiguration Is Nothing OrElse systemData Is Nothing Then Return values
            Dim image = staticDataConfiguration.GetReadOnlyImage()
            If image Is Nothing Then Return values

            Dim excludedIds As New HashSet(Of Integer)
            For Each exclusion In systemData.StaticDataConfigurationTypeExclusionVersions(CInt(staticDataConfigurationType), CInt(staticDataConfiguration.StaticDataConfigurationLevelId), image)
                Dim details = systemData.StaticDataConfigurationTypeExclusionVersionDetails(exclusion.StaticDataConfigurationTypeExclusionVersionId)
                If details.All(Function(detail) DetailConditionHolds(detail, staticDataConfiguration, userCategoryId)) Then
                    excludedIds.Add(exclusion.ExcludedValue)
                End If
            Next
            If excludedIds.Count = 0 Then Return values
            Return values.Filter(Function(item) Not excludedIds.Contains(item.Id))
        End Function

        ''' <summary>
        ''' A detail compares one field of the policy, named by its field alias, with FieldValue.
        ''' The user category comes from the caller; every other field comes from the
        ''' configuration's FieldAliasObjectParentAndFieldValues, keyed by the alias name (for
        ''' example "PolicyLevelProgramTypeId"). A field the configuration does not carry fails the
        ''' condition.
        ''' </summary>
        Private Function DetailConditionHolds(ByVal detail As Objects.SystemData.StaticDataConfigurationTypeExclusionVersionDetail,
                                              ByVal staticDataConfiguration As StaticDataConfiguration,
                                              ByVal userCategoryId As Integer) As Boolean
            Dim policyValues As New List(Of Object)
            If detail.FieldAliasId = CInt(Enums.FieldAlias.UserCategoryId) Then
                policyValues.Add(userCategoryId)
            Else
                Dim fieldValues = staticDataConfiguration.FieldAliasObjectParentAndFieldValues
                Dim parentAndFieldValue As ParentAndFieldValue = Nothing
                If fieldValues Is Nothing OrElse Not fieldValues.TryGetValue(CType(detail.FieldAliasId, Enums.FieldAlias).ToString(), parentAndFieldValue) OrElse parentAndFieldValue Is Nothing Then
                    Return False
                End If
                Dim fieldValue = parentAndFieldValue.FieldValue
                If TypeOf fieldValue Is IEnumerable AndAlso Not TypeOf fieldValue Is String Then
                    policyValues.AddRange(DirectCast(fieldValue, IEnumerable).Cast(Of Object)())
                Else
                    policyValues.Add(fieldValue)
                End If
            End If

            Dim comparisons = policyValues.Select(Function(v) CompareValues(v, detail.FieldValue)).ToList()
            Select Case CType(detail.StaticDataConfigurationComparisonTypeId, Enums.StaticDataConfigurationComparisonType)
                Case Enums.StaticDataConfigurationComparisonType.EqualTo
                    Return comparisons.Any(Function(c) c = 0)
                Case Enums.StaticDataConfigurationComparisonType.GreaterThanAny
                    Return comparisons.Any(Function(c) c > 0)
                Case Enums.StaticDataConfigurationComparisonType.LessThanAny
                    Return comparisons.Any(Function(c) c < 0)
                Case Enums.StaticDataConfigurationComparisonType.GreaterThanOrEqualToAny
                    Return comparisons.Any(Function(c) c >= 0)
                Case Enums.StaticDataConfigurationComparisonType.LessThanOrEqualToAny
                    Return comparisons.Any(Function(c) c <= 0)
                Case Enums.StaticDataConfigurationComparisonType.GreaterThanAll
                    Return comparisons.Count > 0 AndAlso comparisons.All(Function(c) c > 0)
                Case Enums.StaticDataConfigurationComparisonType.LessThanAll
                    Return comparisons.Count > 0 AndAlso comparisons.All(Function(c) c < 0)
                Case Enums.StaticDataConfigurationComparisonType.GreaterThanOrEqualToAll
                    Return comparisons.Count > 0 AndAlso comparisons.All(Function(c) c >= 0)
                Case Enums.StaticDataConfigurationComparisonType.LessThanOrEqualToAll
                    Return comparisons.Count > 0 AndAlso comparisons.All(Function(c) c <= 0)
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' Compares a policy value with the text stored on the detail: as numbers when both read as
        ''' numbers, else as text ignoring case. Nothing counts as an empty text.
        ''' </summary>
        Private Function CompareValues(ByVal policyValue As Object, ByVal configuredValue As String) As Integer
            Dim policyText = If(policyValue Is Nothing, String.Empty, Convert.ToString(policyValue, Globalization.CultureInfo.InvariantCulture))
            Dim configuredText = If(configuredValue, String.Empty).Trim()
            Dim policyNumber As Decimal
            Dim configuredNumber As Decimal
            If Decimal.TryParse(policyText, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, policyNumber) AndAlso
               Decimal.TryParse(configuredText, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, configuredNumber) Then
                Return Decimal.Compare(policyNumber, configuredNumber)
            End If
            Return String.Compare(policyText, configuredText, StringComparison.OrdinalIgnoreCase)
        End Function

    End Module

End Namespace
