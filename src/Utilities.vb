''' <summary>
''' Small shared helpers that hold no state between calls. DeepClone makes an independent copy of an
''' object graph. It binary-serializes the graph into a memory stream, rewinds to position zero, and
''' deserializes from there. Every object reached must be serializable, or Serialize throws.
''' UncheckAllCheckBoxes walks a control's children recursively through HasChildren, so CheckBoxes
''' at any nesting depth are cleared. StartAnlagen only forwards to CALDEFEN_Anlagen.LoadPlantData,
''' and DoNothing has an empty body.
''' </summary>
Module Utilities
    'Funktionsbibliothek für diverse kleine Funktionen, die mehrfach genutzt werden

    Sub StartAnlagen()
        WindowsApplication1.CALDEFEN_Anlagen.LoadPlantData()
    End Sub


    Public Function DeepClone(ByVal obj As Object) As Object
        Dim buffer As System.IO.MemoryStream
        Dim formatter As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim context As System.Runtime.Serialization.StreamingContext
        Dim ret As Object

        buffer = New System.IO.MemoryStream(50000)
        context = New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.Clone)
        formatter = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter(Nothing, context)

        formatter.Serialize(buffer, obj)

        buffer.Seek(0, IO.SeekOrigin.Begin)
        ret = formatter.Deserialize(buffer)
        buffer.Close()

        Return ret

    End Function


    Sub DoNothing()
    End Sub


    Public Sub UncheckAllCheckBoxes(ByVal uc As Control)
        Dim c As Control
        For Each c In uc.Controls
            Dim x As Boolean = TypeOf c Is CheckBox
            If x Then
                CType(c, CheckBox).Checked = False
            End If
            If c.HasChildren Then
                UncheckAllCheckBoxes(c)
            End If
        Next
    End Sub


End Module
