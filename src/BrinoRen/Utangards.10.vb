' Moves record values between the form's fixed-width fields and the buffer records of its
' in-memory files. Before a write, populateBuffer copies every field from the parent with trailing
' blanks trimmed, while populateBufferWithFields copies only the named ones. After a read,
' populateFields fits each value back to its fixed width on the parent. The populate methods work
' on the buffer that allocateBuffer creates, and the clear methods reset the parent's fields only
' when clearAll is set.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Utangards
    Inherits Form

    Partial Private Class MemFileU3_f
        Inherits MemoryFile

        Protected Overrides Sub populateFields()
            With buffer.MemFile3Rec
                ' Each text is fitted to its fixed width (50, 8 and 10 characters), the same
                ' widths as the blank strings the clear method assigns.
                parent.xAMTEXT = FixedString.AdjustRightLength(.xAMTEXT, 50)
                parent.xAMDAGS = FixedString.AdjustRightLength(.xAMDAGS, 8)
                parent.xAMSTUS = FixedString.AdjustRightLength(.xAMSTUS, 10)
                parent.xAMRRN1 = .xAMRRN1
            End With
        End Sub

        ''' <summary>
        ''' Only clearAll decides anything here; with False the parent's fields keep their values.
        ''' </summary>
        Friend Sub ClearMemFile3Fmt(
          keepKeys As Boolean,
          clearAll As Boolean
        )
            With parent
                If clearAll Then
                    .xAMTEXT = "                                                  "
                    .xAMDAGS = "        "
                    .xAMSTUS = "          "
                    .xAMRRN1 = 0D
                End If
            End With
        End Sub
    End Class
    Private Class MemFileLoggU_f
        Inherits MemoryFile

        Private buffer As MemoryFileBuffers.Utangards_MemFileLoggU
        Private parent As Utangards

        Public Sub New(parent As Utangards)
            MyBase.New("MemFileLoggU")

            Me.parent = parent
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileBuffers.Utangards_MemFileLoggU()

            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(structureName As String)
            With buffer.MemFileLoggRec
                ' TrimEnd(Nothing) strips trailing whitespace, so the buffer holds no padding;
                ' populateFields restores the width on the way back.
                .xALTEXT = parent.xALTEXT.TrimEnd(Nothing)
                .xALDAGS = parent.xALDAGS.TrimEnd(Nothing)
                .xALSTTT = parent.xALSTTT.TrimEnd(Nothing)
                .xALSTUS = parent.xALSTUS.TrimEnd(Nothing)
                .xALRRN1 = parent.xALRRN1
            End With
        End Sub

        Protected Overrides Sub populateBufferWithFields(
          structureName As String,
          fields() As String
        )
            With buffer.MemFileLoggRec
                Dim i As Integer = 0
                Dim more As Boolean
                ' The body runs before the test, so fields needs at least one entry. Names are
                ' uppercased in place in the caller's array, so "xalText" becomes "XALTEXT" and
                ' matches below.
                Do
                    fields(i) = fields(i).ToUpper()
                    i += 1
                    more = i < fields.Length
                Loop While more

                ' Matches are exact after uppercasing, so unknown names are ignored and a repeated
                ' name copies the same field once.
                If Array.IndexOf(fields, "XALTEXT") >= 0 Then
                    .xALTEXT = parent.xALTEXT.TrimEnd(Nothing)
                End If
                If Array.IndexOf(fields, "XALDAGS") >= 0 Then
                    .xALDAGS = parent.xALDAGS.TrimEnd(Nothing)
                End If
                If Array.IndexOf(fields, "XALSTTT") >= 0 Then
                    .xALSTTT = parent.xALSTTT.TrimEnd(Nothing)
                End If
                If Array.IndexOf(fields, "XALSTUS") >= 0 Then
                    .xALSTUS = parent.xALSTUS.TrimEnd(Nothing)
                End If
                If Array.IndexOf(fields, "XALRRN1") >= 0 Then
                    .xALRRN1 = parent.xALRRN1
                End If
            End With
        End Sub

        Protected Overrides Sub populateFields()
            With buffer.MemFileLoggRec
                ' The widths 30, 8, 8 and 20 match the blank strings in ClearMemFileLoggFmtU.
                parent.xALTEXT = FixedString.AdjustRightLength(.xALTEXT, 30)
                parent.xALDAGS = FixedString.AdjustRightLength(.xALDAGS, 8)
                parent.xALSTTT = FixedString.AdjustRightLength(.xALSTTT, 8)
                parent.xALSTUS = FixedString.AdjustRightLength(.xALSTUS, 20)
                parent.xALRRN1 = .xALRRN1
            End With
        End Sub

        ''' <summary>
        ''' As in the other clear method, False for clearAll leaves every field unchanged.
        ''' </summary>
        Friend Sub ClearMemFileLoggFmtU(
          keepKeys As Boolean,
          clearAll As Boolean
        )
            With parent
                If clearAll Then
                    .xALTEXT = "                              "
                    .xALDAGS = "        "
                    .xALSTTT = "        "
                    .xALSTUS = "                    "
                    .xALRRN1 = 0D
                End If
            End With
        End Sub
    End Class
End Class
End Namespace
