' Stand-in for the outside library NControlLibrary3, which is not in the repository and no registry serves.
