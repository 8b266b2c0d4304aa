' Stand-in for the outside library AxLGUBASEOPENAPILib, which is not in the repository and no registry serves.
