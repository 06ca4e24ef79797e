Imports System.Reflection
Module Module1
    Public _Form1 As New Form1
    Public _nop As Boolean

    <STAThread>
    Sub main()
        Dim sc As String
        sc = "OzDtCalc Ver " + Assembly.GetExecutingAssembly.GetName.Version.ToString
        sc = sc.Substring(0, sc.Length - 2)
        _Form1.Text = sc
        ' Blocks here until the form closes.
        System.Windows.Forms.Application.Run(_Form1)
    End Sub

End Module
