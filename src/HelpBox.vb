''' <summary>
''' Fills a help dialog with fixed usage instructions when it loads, closes the dialog when OK is
''' clicked, and drops any highlighted text whenever the instructions box takes focus, so the reader
''' sees plain text.
''' </summary>
Public Class HelpBox

    Private Sub HelpBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The instructions are built here at load time, so any change to the wording belongs in
        ' this string. Each vbCrLf pair leaves a blank line between the numbered steps.
        HelpText.Text = "This tool will calculate and display Mohr's circle as well as the principle and transformed stresses for any given 2D stress tensor. To use:" & vbCrLf & vbCrLf & " 1) Enter the full 2D stress tensor (sig x, y, and xy) at the reference (0 degrees) angle in the boxes where it says 'Input Stress Tensor at 0 deg. The tool will then draw Mohr's Circle for this state of stress and the reference stresses will be indicated with a red line. The principal stress data can then be found in the 'Invariants' section." & vbCrLf & vbCrLf & " 2) The stress tensor for any given theta can be calculated and plotted in red on the Mohr Circle either by a) directly entering a value (in degrees) for theta were it says 'Tensor at Specific Theta' or by increasing/decreasing the value of theta using the +Theta / -Theta buttons located next to the chart. " & vbCrLf & vbCrLf & " 3) If the Mohr Circle for a given stress tensor appears too small on the chart, use the 'Zoom' button located next to the chart to re-size."
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Closing is all the OK button does; nothing is returned to whatever opened the dialog.
        Me.Close()
    End Sub

    Private Sub HelpText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpText.TextChanged

    End Sub

    ''' <summary>
    ''' HelpText has TabIndex 0, so it takes focus when the dialog opens; clearing the selection
    ''' each time keeps the text from showing selected and leaves the caret where the reader was.
    ''' </summary>
    Private Sub HelpText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpText.GotFocus
        HelpText.Select(HelpText.SelectionStart, 0)
    End Sub
End Class
