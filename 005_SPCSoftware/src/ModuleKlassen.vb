''' <summary>
''' Switches the Enabled state of a container's direct child controls, with all the work done inside
''' the constructors, so creating an instance is the whole operation. EnabelControl sets Enabled to
''' True and DisabelControl sets it to False; both first collect the matching children and then
''' apply the state.
''' </summary>
Module ModuleKlassen
    Class EnabelControl
        Public Sub New(ByVal StartControl As Control, Optional ByVal typCtrl() As Control = Nothing)
            Dim x As Int32
            Dim MyList As New List(Of Control)
            Dim MyTypeList As New List(Of Type)
            x = 0

            ' Only direct children are visited; controls nested inside a child panel or group box
            ' keep their current state.
            For Each ctrl As Control In StartControl.Controls
                If typCtrl Is Nothing Then
                    MyList.Add(ctrl)
                Else
                    Dim TypControl As Type = ctrl.GetType
                    MyTypeList.Add(TypControl)
                    For i As Int16 = 0 To typCtrl.Length - 1
                        ' typCtrl holds sample instances whose runtime types act as a filter; a
                        ' child is taken only when its exact type equals one of them, so a
                        ' subclass of a sample's type does not match.
                        If TypControl.Equals(typCtrl.GetValue(i).GetType) Then
                            MyList.Add(ctrl)
                        End If
                    Next
                End If

            Next

            ' If typCtrl holds two samples of the same type, a matching child is listed twice;
            ' setting Enabled again has no further effect.
            For Each ctrl As Control In MyList
                ctrl.Enabled = True
            Next
        End Sub
    End Class

    Class DisabelControl
        Public Sub New(ByVal StartControl As Control, Optional ByVal typCtrl() As Control = Nothing)
            Dim x As Int32
            Dim MyList As New List(Of Control)
            Dim MyTypeList As New List(Of Type)
            x = 0

            ' Same filter as EnabelControl: with no sample array every direct child is disabled.
            For Each ctrl As Control In StartControl.Controls
                If typCtrl Is Nothing Then
                    MyList.Add(ctrl)
                Else
                    Dim TypControl As Type = ctrl.GetType
                    MyTypeList.Add(TypControl)
                    For i As Int16 = 0 To typCtrl.Length - 1
                        If TypControl.Equals(typCtrl.GetValue(i).GetType) Then
                            MyList.Add(ctrl)
                        End If
                    Next
                End If

            Next

            For Each ctrl As Control In MyList
                ctrl.Enabled = False
            Next
        End Sub
    End Class
End Module
