' Moves one record between an in-memory file buffer and the enclosing form: populateFields copies
' the buffer's format fields into the form's fields, and ClearMemFileLoggFmtH blanks those same
' form fields.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits Form

    Partial Private Class MemFileLoggH_f : Inherits MemoryFile

        Protected Overrides Sub populateFields()
            With buffer.xALFmtH
                ' Each text field is set to a fixed width (30, 8, 8, 20), the widths the clear
                ' routine below also uses.
                parent.xALTEXT = FixedString.AdjustRightLength(.xALTEXT, 30)
                parent.xALDAGS = FixedString.AdjustRightLength(.xALDAGS, 8)
                parent.xALSTTT = FixedString.AdjustRightLength(.xALSTTT, 8)
                parent.xALSTUS = FixedString.AdjustRightLength(.xALSTUS, 20)
                ' The numeric field is copied as is, with no width adjustment.
                parent.xALRRN1 = .xALRRN1
            End With
        End Sub

        Friend Sub ClearMemFileLoggFmtH(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            With parent
                ' When clearAll is False the form's fields are left unchanged.
                If clearAll Then
                    ' Each blank literal has the width its field uses in populateFields.
                    .xALTEXT = "                              "
                    .xALDAGS = "        "
                    .xALSTTT = "        "
                    .xALSTUS = "                    "
                    .xALRRN1 = 0
                End If
            End With
        End Sub

    End Class

End Class
End Namespace
