''' <summary>
''' Turns the current Visual Basic Err state into a warning for the user. The Select Case reads
''' Err.Number and picks a fixed message text for that number. It appends the caller's function
''' name, prefixed with "in ", and shows the result in a modal message box whose caption is "Error"
''' followed by the number. It must be called while Err still holds the failure, usually from an On
''' Error handler, because the number is read from Err and not passed in. Err is never cleared here,
''' and every path returns an empty string, so callers learn nothing from the result.
''' </summary>
Module mChkError
    ''' <summary>
    ''' functionName has no As clause, so it is typed Object when strict typing is off. It is passed
    ''' ByRef, so the prefixing below is written back into the caller's variable. If the same
    ''' variable is passed in twice, the second message reads "in in LoadFile". The declared Object
    ''' result never carries anything beyond the empty string at the end.
    ''' </summary>
    Public Function handleError(ByRef functionName) As Object
        ' The & operator converts functionName to text before joining, and a Nothing argument
        ' becomes an empty string, giving just "in ". The trailing space in each message text
        ' separates it from this suffix, as in "Overflow in Save".
        functionName = "in " & functionName
        ' Each Case compares Err.Number with one integer constant, and the first equal one runs.
        ' Every constant is distinct, so the order of the cases does not change which message
        ' appears. Err.Number is read again inside each branch to build the caption, so it must
        ' not change between the test here and the call to MessageBox.Show.
        Select Case Err.Number
            Case 5
                ' Worked example: with Err.Number 5 and functionName "LoadFile", the box text is
                ' "Invalid procedure call or argument in LoadFile". The caption is "Error5" with
                ' no space, because the number is appended directly. Every branch except 75 shows
                ' an OK button and the exclamation icon, and MessageBox.Show blocks until the user
                ' dismisses the box.
                MessageBox.Show("Invalid procedure call or argument " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 6
                ' The texts are fixed strings chosen by number alone. Err.Description and
                ' Err.Source are never read, so any detail carried by the raised error is not
                ' shown to the user.
                MessageBox.Show("Overflow " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 7
                MessageBox.Show("Out of memory " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 9
                ' Only the listed numbers get a specific text. Numbers that fall between listed
                ' ones, such as 8 or 12, reach Case Else at the bottom and show the generic
                ' "Unknown Error" text instead.
                MessageBox.Show("Subscript out of range " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 10
                MessageBox.Show("Array fixed or temporarily locked " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 11
                MessageBox.Show("Division by zero " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 13
                MessageBox.Show("Type mismatch " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 14
                MessageBox.Show("Out of string space " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 28
                MessageBox.Show("Out of stack space " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 35
                MessageBox.Show("Sub or Function not defined " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 48
                MessageBox.Show("Error in loading DLL " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 51
                MessageBox.Show("Internal Error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 53
                MessageBox.Show("File Not found " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 55
                ' Error 55 has its own branch whose text also starts with "Unknown error". It
                ' differs from the Case Else message only in letter case and in the caption, which
                ' shows 55.
                MessageBox.Show("Unknown error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 57
                MessageBox.Show("Device I/O error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 58
                MessageBox.Show("File already exists " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 61
                MessageBox.Show("Disk full " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 62
                MessageBox.Show("Input Past End Of File " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 67
                MessageBox.Show("Too many files " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 70
                MessageBox.Show("Permission denied " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 75
                ' This is the only branch that builds a multi-line text, joining a reinstall hint
                ' and a list of possible causes with vbCr. It passes no button or icon arguments,
                ' so the box uses the MessageBox.Show defaults: an OK button and no icon. With
                ' functionName "ReadConfig", the first line reads "Path/File access error in
                ' ReadConfig".
                MessageBox.Show("Path/File access error " & functionName & vbCr & "Try reinstalling the program." & vbCr & "Reasons:" & vbCr & "File renamed" & vbCr & "File deleted / moved form install directory" & vbCr & "File not installed" & vbCr & "File Read Only", "Error" & Err.Number)
            Case 76
                MessageBox.Show("Path Not found " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 91
                MessageBox.Show("Object variable or With block variable not set " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 92
                MessageBox.Show("For loop not initialized " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 94
                MessageBox.Show("Invalid use of Null " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 322
                MessageBox.Show("Can 't create necessary temporary file " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 424
                MessageBox.Show("Object required " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 429
                MessageBox.Show("ActiveX component can't create object " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 430
                MessageBox.Show("Class doesn 't support Automation " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 432
                MessageBox.Show("File name or class name not found during Automation operation " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 438
                MessageBox.Show("Object doesn 't support this property or method " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 440
                MessageBox.Show("Automation Error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 445
                MessageBox.Show("Object doesn 't support this action " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 446
                MessageBox.Show("Object doesn 't support named arguments " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 447
                MessageBox.Show("Object doesn 't support current locale setting " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 448
                MessageBox.Show("Named Not Argument " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 449
                MessageBox.Show("Argument not optional " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 450
                MessageBox.Show("Wrong number of arguments or invalid property assignment " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 451
                MessageBox.Show("Object not a collection " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 453
                MessageBox.Show("Specified DLL function not found " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 455
                MessageBox.Show("Code resource lock error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 457
                MessageBox.Show("This key already associated with an element of this collection " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 458
                MessageBox.Show("Variable uses an Automation type not supported in VBScript " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 500
                MessageBox.Show("Variable is undefined " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 501
                MessageBox.Show("Illegal assignment " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 502
                MessageBox.Show("Object not safe for scripting " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 503
                MessageBox.Show("Object not safe for initializing " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' 1001 reuses the text of case 7 word for word. The two can only be told apart by the
            ' number in the caption, "Error1001" versus "Error7".
            Case 1001
                MessageBox.Show("Out of memory " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' From here to 1046 the cases run in steps of one with a single gap. 1036 has no
            ' branch, so an Err.Number of 1036 falls through to Case Else and shows "Unknown
            ' Error" with the caption "Error1036".
            Case 1002
                MessageBox.Show("Syntax Error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1003
                MessageBox.Show("Expected ':' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1004
                MessageBox.Show("Expected ';' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1005
                MessageBox.Show("Expected '(' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1006
                MessageBox.Show("Expected ')' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1007
                MessageBox.Show("Expected ']' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1008
                MessageBox.Show("Expected '{' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1009
                MessageBox.Show("Expected '}' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1010
                MessageBox.Show("Expected Identifier " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1011
                MessageBox.Show("Expected '=' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1012
                MessageBox.Show("Expected 'If' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1013
                MessageBox.Show("Expected 'To' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1014
                MessageBox.Show("Expected 'End' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1015
                MessageBox.Show("Expected 'Function' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1016
                MessageBox.Show("Expected 'Sub' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1017
                MessageBox.Show("Expected 'Then' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1018
                MessageBox.Show("Expected 'Wend' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1019
                MessageBox.Show("Expected 'Loop' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1020
                MessageBox.Show("Expected 'Next' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1021
                MessageBox.Show("Expected 'Case' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1022
                MessageBox.Show("Expected 'Select' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1023
                MessageBox.Show("Expected expression " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1024
                MessageBox.Show("Expected statement " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1025
                MessageBox.Show("Expected end of statement " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1026
                MessageBox.Show("Expected integer constant " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1027
                MessageBox.Show("Expected 'While' or 'Until' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1028
                MessageBox.Show("Expected 'While', 'Until', or end of statement " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1029
                MessageBox.Show("Too many locals or arguments " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1030
                MessageBox.Show("Identifier too long " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1031
                ' Any number above 1046 and below 3705 has no branch of its own and ends in Case
                ' Else.
                MessageBox.Show("Invalid Number " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1032
                MessageBox.Show("Invalid Character " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1033
                MessageBox.Show("Unterminated string constant " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1034
                MessageBox.Show("Unterminated comment " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1035
                MessageBox.Show("Nested comment " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1037
                MessageBox.Show("Invalid use of 'Me' keyword " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1038
                MessageBox.Show("'Loop' without 'Do' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1039
                MessageBox.Show("Invalid 'Exit' statement " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1040
                MessageBox.Show("Invalid 'For' loop control variable " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1041
                MessageBox.Show("Name redefined " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1042
                MessageBox.Show(" Must be first statement on the line " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1043
                MessageBox.Show("Can 't assign to non-ByVal argument " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1044
                MessageBox.Show("Can 't use parens when calling a Sub " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1045
                MessageBox.Show("Expected literal constant " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1046
                MessageBox.Show("Expected 'In' " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' 32766 and 32767 map to the bare words "True" and "False". For 32766 and "Init", the
            ' box reads "True in Init" under the caption "Error32766".
            Case 32766
                MessageBox.Show("True " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 32767
                MessageBox.Show("False " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 32811
                MessageBox.Show("Element Not found " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' 3705 sits after the larger 32811. Its position has no effect, because Select Case
            ' matches by equal value, not by order of size.
            Case 3705
                MessageBox.Show("Record already open " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Case Else catches every number not listed above, including 0 and any negative value.
            Case Else
                ' Err.Number 0 means no error is pending. Calling this function outside an error
                ' handler, or after Err.Clear, therefore shows nothing and just returns. Any other
                ' unlisted number, for example 1036 or -1, shows the generic message with that
                ' number in the caption.
                If Not Err.Number = 0 Then
                    MessageBox.Show("Unknown Error " & functionName, "Error" & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
        End Select
        ' The empty string is returned whether or not a box was shown. The caller's functionName
        ' variable keeps its "in " prefix afterward.
        Return ""
    End Function
End Module
