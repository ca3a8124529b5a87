''' <summary>
''' Checks the InputValidation helpers on text input: whole-number parsing rejects decimals and
''' words, the positive check rejects zero and values too large for Integer, and the range check
''' accepts both bounds and rejects values just outside them.
''' </summary>
Public Class InputValidationTests

    <Fact>
    Public Sub IsIntegerTakesWholeNumbersOnly()
        Assert.True(InputValidation.IsInteger("5"))
        Assert.False(InputValidation.IsInteger("5.0"))
        Assert.False(InputValidation.IsInteger("five"))
    End Sub

    <Fact>
    Public Sub IsPositiveIntegerRejectsZero()
        Assert.False(InputValidation.IsPositiveInteger("0"))
    End Sub

    <Fact>
    Public Sub IsPositiveIntegerRejectsNumbersIntegerCannotHold()
        Assert.False(InputValidation.IsPositiveInteger("99999999999"))
    End Sub

    <Fact>
    Public Sub IsIntegerInRangeIncludesBothBounds()
        Assert.True(InputValidation.IsIntegerInRange("1", 1, 10))
        Assert.True(InputValidation.IsIntegerInRange("10", 1, 10))
        Assert.False(InputValidation.IsIntegerInRange("0", 1, 10))
        Assert.False(InputValidation.IsIntegerInRange("11", 1, 10))
    End Sub

End Class
