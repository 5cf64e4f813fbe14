Imports QuavaTo
Imports Xunit

''' <summary>
''' The validation items that the channel, device, user and chart windows run before they save
''' (ValidationHandler over ValidationItemSingleValue/MultipleValues), and the range check of a
''' trend line's user scale.
''' </summary>
Public Class ValidationTests

    ''' <summary>
    ''' Passes Nothing as the extra parameters, so these items carry no bounds, and types that need
    ''' MIN_VALUE and MAX_VALUE, such as STRING_LENGTH, fail through this helper.
    ''' </summary>
    Private Shared Function Item(value As Object, type As ValidationItemSingleValue.eValidationType, Optional message As String = "", Optional control As String = "") As ValidationItemSingleValue
        Return New ValidationItemSingleValue(value, type, Nothing, message, control)
    End Function

    <Fact>
    Public Sub HandlerStopsAtTheFirstFailingItemAndKeepsItsMessage()
        Dim length As New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
            {ValidationItemSingleValue.eExtraParam.MIN_VALUE, 1}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, 100}}
        ' Items are checked in order: "Boiler" fits the length bounds of 1 to 100, but "256" is
        ' above the node limit of 255, so checking stops there and E1083 from the IS_INTEGER item
        ' never reaches the message.
        Dim handler As New ValidationHandler(New IValidationItem() {
            New ValidationItemSingleValue("Boiler", ValidationItemSingleValue.eValidationType.STRING_LENGTH, length, "E1078", "Description"),
            Item("256", ValidationItemSingleValue.eValidationType.NODE_MODBUS, "E1082", "Node"),
            Item("x", ValidationItemSingleValue.eValidationType.IS_INTEGER, "E1083")})
        Assert.False(handler.validationResult)
        ' The message joins the failing item's control name and message code with " - ".
        Assert.Equal("Node - E1082", handler.errorMessage)

        ' A handler with no items has nothing to fail and reports True.
        Assert.True(New ValidationHandler(Nothing).validationResult)
    End Sub

    <Fact>
    Public Sub SingleValueRules()
        ' Modbus node 1 to 255.
        Assert.True(Item("247", ValidationItemSingleValue.eValidationType.NODE_MODBUS).validationResult)
        ' 0 is just below the lower edge of the 1 to 255 node range, while 247 above is inside it.
        Assert.False(Item("0", ValidationItemSingleValue.eValidationType.NODE_MODBUS).validationResult)
        ' A length check without its bounds fails.
        Assert.False(Item("Boiler", ValidationItemSingleValue.eValidationType.STRING_LENGTH).validationResult)
        Assert.False(Item(Nothing, ValidationItemSingleValue.eValidationType.IS_INTEGER).validationResult)
        ' A decimal string does not count as an integer, even though it is numeric.
        Assert.False(Item("1.5", ValidationItemSingleValue.eValidationType.IS_INTEGER).validationResult)
        ' Only a value that reads as zero fails NOT_ZERO; an empty one passes.
        Assert.False(Item(0L, ValidationItemSingleValue.eValidationType.NOT_ZERO).validationResult)
        Assert.True(Item(Nothing, ValidationItemSingleValue.eValidationType.NOT_ZERO).validationResult)
        ' STRING_NOT_NULL rejects the empty string, unlike NOT_ZERO on an empty value just above.
        Assert.False(Item("", ValidationItemSingleValue.eValidationType.STRING_NOT_NULL).validationResult)
        Assert.True(Item("192.168.1.10", ValidationItemSingleValue.eValidationType.VALID_IP_ADDRESS).validationResult)
        Assert.False(Item("192.168.x.10", ValidationItemSingleValue.eValidationType.VALID_IP_ADDRESS).validationResult)
        Assert.True(Item("service.desk@example.com", ValidationItemSingleValue.eValidationType.VALID_EMAIL_ADDRESS).validationResult)
        ' An address whose domain has no dot after the @ is rejected.
        Assert.False(Item("service.desk@example", ValidationItemSingleValue.eValidationType.VALID_EMAIL_ADDRESS).validationResult)
        Dim range As New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
            {ValidationItemSingleValue.eExtraParam.MIN_VALUE, 1}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, 10}}
        ' Both bounds are inclusive: 10 equals MAX_VALUE and passes, and 11 is one over and fails.
        Assert.True(New ValidationItemSingleValue("10", ValidationItemSingleValue.eValidationType.INTEGER_RANGE, range).validationResult)
        Assert.False(New ValidationItemSingleValue("11", ValidationItemSingleValue.eValidationType.INTEGER_RANGE, range).validationResult)
    End Sub

    <Fact>
    Public Sub ExactlyOneOfTheValuesMustBeTrue()
        Dim oneTrue = ValidationItemMultipleValues.eValidationType.ONLY_ONE_TRUE
        Assert.True(New ValidationItemMultipleValues(New Object() {False, True, False}, oneTrue).validationResult)
        ' Two true values fail, and so do none, so the rule means exactly one and not at least
        ' one.
        Assert.False(New ValidationItemMultipleValues(New Object() {True, False, True}, oneTrue).validationResult)
        Assert.False(New ValidationItemMultipleValues(New Object() {False, False}, oneTrue).validationResult)
        ' A value that is not a Boolean fails the rule, and its error text uses the same control -
        ' message form as ValidationHandler.
        Dim notBoolean As New ValidationItemMultipleValues(New Object() {"yes"}, oneTrue, Nothing, "E1", "Mode")
        Assert.False(notBoolean.getValidationResult())
        Assert.Equal("Mode - E1", notBoolean.getErrorMessage())
    End Sub

    <Fact>
    Public Sub TrendUserScaleIsValidOnlyWhileMinIsBelowMax()
        Dim settings As New TrendGraphSettings(1, "#FF0000", True)
        ' Without a user range the settings are valid and no user scale counts as applied.
        Assert.True(settings.IsValid)
        Assert.False(settings.IsMeasureWithUserScaleApplied())
        settings.ValueRangeMin = 5
        ' Setting only the minimum leaves the pair invalid, and the error is recorded against
        ' ValueRangeMax.
        Assert.False(settings.IsValid)
        Assert.NotNull(settings.GetErrors("ValueRangeMax"))
        settings.ValueRangeMax = 50
        ' With 5 below 50 the range is valid again and counts as an applied user scale.
        Assert.True(settings.IsValid)
        Assert.True(settings.IsMeasureWithUserScaleApplied())
    End Sub
End Class
