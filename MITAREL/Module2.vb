''' <summary>
''' Turns a digit string into a scrambled code string in two stages. First each digit is mapped to a
''' fixed letter group, which is put at the front or the back of a buffer. Then the buffer's
''' characters are reordered by position.
''' </summary>
Module Module2

    Public Function ShiftValues(ByVal BioString As String) As String
        Dim BioString1 As String = ""
        Dim Encrypted As Integer
        Dim ArrayEC() As String

        Dim EncryptedLetter As String = ""
        ' Any character that is not a digit matches no Case and is dropped.
        For EncryptedCount = 1 To Len(BioString)
            EncryptedLetter = Mid(BioString, EncryptedCount, 1)
            Select Case EncryptedLetter
                Case "1" : BioString1 = "1X" & BioString1
                Case "2" : BioString1 = BioString1 & "kP"
                Case "3" : BioString1 = "H9" & BioString1
                Case "4" : BioString1 = BioString1 & "cGr"
                Case "5" : BioString1 = BioString1 & "Ui"
                Case "6" : BioString1 = "vW" & BioString1
                Case "7" : BioString1 = BioString1 & "Bf"
                Case "8" : BioString1 = "kL" & BioString1
                Case "9" : BioString1 = BioString1 & "z5"
                Case "0" : BioString1 = "2wR" & BioString1
            End Select
        Next
        ' Load an array with the encrypted number
        ShiftValues = ""
        Encrypted = Len(BioString1)
        ' The array is indexed from 1, so slot 0 stays unused.
        ReDim ArrayEC(Encrypted)
        For EncryptedCount = 1 To Encrypted
            ArrayEC(EncryptedCount) = Mid(BioString1, EncryptedCount, 1)
        Next EncryptedCount
        ' Now Shift The Values
        For EncryptedCount = 1 To Encrypted
            ShiftValues = ArrayEC(EncryptedCount) & ShiftValues
            EncryptedCount = EncryptedCount + 1
        Next EncryptedCount
        For EncryptedCount = 2 To Encrypted
            ShiftValues = ArrayEC(EncryptedCount) & ShiftValues
            EncryptedCount = EncryptedCount + 1
        Next EncryptedCount
    End Function

End Module
