''' <summary>
''' Dialog that asks for one line of text. The caller sets the allowed characters and length, calls
''' ShowDialog, then reads GetSet_InputString.
''' </summary>
Public Class TextInput_Dialog
    ' stores allowed chars for input.
    Private strAllowedChars As String = _
        "1234567890" & _
        "qwertyuiop" & _
        "asdfghjklz" & _
        "xcvbnm" & _
        "QWERTYUIOP" & _
        "ASDFGHJKLZ" & _
        "XCVBNM" & _
        " ()_-"
    ' sets and gets the allowed chars to the user object.
    Public Property GetSet_AllowedChars As String
        ' gets the value set in this class.
        Get
            Return strAllowedChars
        End Get
        Set(value As String)
            ' An empty list leaves only backspace accepted.
            strAllowedChars = value
        End Set
    End Property

    ' use the below code to set and get the max length of the 
    ' text inside the TB_input text item.

    ' change the maximum length of text inside the textbox.
    ' this is done by passing the parent file a short.
    Public Property GetSet_NumberOfChars As Int16
        ' return the current maximum number of chars.
        Get
            ' The setter keeps this within 1 to 100, so it fits in an Int16.
            Return TB_InputText.MaxLength
        End Get
        ' set the new maximum lengh.
        Set(value As Int16)
            ' Value must be greater than 0 and less than 101 to 
            ' be set.
            If (value > 0) And (value < 101) Then
                ' Values outside 1 to 100 are ignored and the previous limit stays, so setting 0
                ' or 150 leaves it at 100 by default.
                TB_InputText.MaxLength = value
            End If
        End Set
    End Property

    ' use the below code to get/set the text inside the 
    ' TB_inputtext item.

    ' returns the user input back to the calling file.
    Public Property GetSet_InputString As String
        ' get the value.
        Get
            ' The text is returned after Cancel as well, so check DialogResult first.
            Return TB_InputText.Text
        End Get
        ' set the value.
        Set(value As String)
            ' Assigned text is not checked against the allowed characters.
            TB_InputText.Text = value
        End Set
    End Property

    ' button event for when the 'ok' button is pressed.
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' set dialog result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' close the window.
        Me.Close()
    End Sub

    ' button event for when the 'cancel' button is pressed.
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' set the dialog result.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' close the window.
        Me.Close()
    End Sub
    
    ' when a key is pressed, it passes the key to this function.
    Private Sub TB_InputText_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB_InputText.KeyPress
        ' local variable to store the backspace key.
        Dim chrBackSpace As Char = Convert.ToChar(Keys.Back)
        ' local variable to store the key pressed.
        Dim chrPressedKey As Char = e.KeyChar
        ' local variable which combines the allowed chars global variable
        ' to the chr back space key. (allows back space to be used.)
        Dim strTotalAllowedChars As String = strAllowedChars + chrBackSpace
        
        ' if the pressed key is not inside the local total allowed chars string variable,
        ' then set the handled property to true. Therefore preventing its input into the 
        ' text box.
        If Not (strTotalAllowedChars.Contains(chrPressedKey)) Then
            ' Backspace arrives as a key character too, so it is added to the list above; without
            ' it the user could not delete. Only typed characters are checked.
            e.Handled = True
        End If                
    End Sub   

End Class
