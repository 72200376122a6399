Namespace DevExpress.XtraGrid
End Namespace
