' Stand-in for the outside library Suprema, which is not in the repository and no registry serves.
