Public Class fLargePreview
    'shows the worksheet and its key at full size; fPreview fills both boxes
End Class
