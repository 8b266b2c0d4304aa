' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which is not to be had here.
