' Plays the part of the program that uses the library: opens one of its dialogs through its
' Shared function and prints what that returns.
Module Example
    Function Main(ByVal args As String()) As Integer
        Dim argument = Function(index As Integer, fallback As String) If(args.Length > index, args(index), fallback)
        Select Case argument(0, "")
            Case "message"
                Dim buttons = CType([Enum].Parse(GetType(valdetiaMsg.VALDETIAButtons), argument(2, "OK"), True), valdetiaMsg.VALDETIAButtons)
                Dim yes = If(buttons = valdetiaMsg.VALDETIAButtons.OK, "OK", "Yes")
                Console.WriteLine(valdetiaMsg.DisplayLocal(argument(1, "Hello"), "Example", buttons, VALDETIA.Common.GetFileImage("res_32x32_info"), MessageBoxDefaultButton.Button1, yes, "No", "Cancel").ToString())
            Case "loading"
                Console.WriteLine(frm_loading.DisplayLoading(CInt(argument(1, "2000")), argument(2, "Loading")).ToString())
            Case "settings"
                Console.WriteLine(settings.DisplaySettings(argument(1, "Blue")).ToString())
            Case "updates"
                Console.WriteLine(checkupdates.DisplayUpdater(argument(1, "Blue")).ToString())
            Case Else
                Console.WriteLine("Usage: Example message [text] [OK|YesNo|YesNoCancel] | loading [ms] [label] | settings [skin] | updates [skin]")
                Return 2
        End Select
        Return 0
    End Function
End Module
