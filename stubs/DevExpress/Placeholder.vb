' Stands in for DevExpress.
Namespace DevExpress.Utils
End Namespace
