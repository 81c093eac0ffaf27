' Declares an empty BunifuDatavizBasic class with no members or behavior.
Namespace Bunifu.DataViz.WinForms
Class BunifuDatavizBasic
End Class
End Namespace
