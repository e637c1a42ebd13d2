''' <summary>
''' Its base type and component container are declared in the designer-generated partial.
''' </summary>
Class CustomPanel

End Class
