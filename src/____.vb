''' <summary>
''' Merges with the designer's Partial class, which declares the controls and Dispose.
''' </summary>
Class 员工权限


End Class
