''' <summary>
''' Maps a three-character code string to one of twelve two-digit type numbers.
''' </summary>
Module mdl_jalvera_function

    ''' <summary>
    ''' Has no As clause, so it returns Object holding a String. A first character of "1" selects
    ''' 01–04, "3" selects 09–12, and anything else selects 05–08. Within a group, the second and
    ''' third characters, each "1" or not, choose 11→first, 10→second, 01→third, other→fourth; "310"
    ''' gives "10".
    ''' </summary>
    Public Function XCylType(ByVal sXX As String)
        Select Case Mid(sXX, 1, 1)
            Case "1"
                If Mid(sXX, 2, 1) = "1" Then
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "01"
                    Else
                        XCylType = "02"
                    End If
                Else
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "03"
                    Else
                        XCylType = "04"
                    End If
                End If
            Case "3"
                If Mid(sXX, 2, 1) = "1" Then
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "09"
                    Else
                        XCylType = "10"
                    End If
                Else
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "11"
                    Else
                        XCylType = "12"
                    End If
                End If
            ' Mid past the end returns an empty string, so an empty code lands here and yields
            ' "08".
            Case Else
                If Mid(sXX, 2, 1) = "1" Then
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "05"
                    Else
                        XCylType = "06"
                    End If
                Else
                    If Mid(sXX, 3, 1) = "1" Then
                        XCylType = "07"
                    Else
                        XCylType = "08"
                    End If
                End If
        End Select
    End Function

End Module
