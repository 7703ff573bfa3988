''' <summary>
''' The radar colour form. NumericUpDown5–10 take the two colours' red, green and blue values
''' (0–255); Form1.Button7 scales them into NumericUpDown11–16 and builds the codes in the text
''' boxes.
''' </summary>
Public Class FormColor

    ''' <summary>
    ''' Setting Text on a scaled box shows the value as the box itself would after validating it:
    ''' kept within Minimum and Maximum and rounded to DecimalPlaces (12.16 shows as "12").
    ''' </summary>
    Private Sub Scaled_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown11.TextChanged,
            NumericUpDown12.TextChanged, NumericUpDown13.TextChanged, NumericUpDown14.TextChanged,
            NumericUpDown15.TextChanged, NumericUpDown16.TextChanged
        Dim box As NumericUpDown = DirectCast(sender, NumericUpDown)
        Dim typed As Decimal
        If Not Decimal.TryParse(box.Text, typed) Then Return
        box.Value = Math.Min(box.Maximum, Math.Max(box.Minimum, typed))
        Dim shown As String = box.Value.ToString("F" & box.DecimalPlaces)
        If box.Text <> shown Then box.Text = shown
    End Sub

End Class
