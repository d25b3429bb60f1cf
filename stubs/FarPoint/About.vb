' Stand-in for an outside library that can't be had here (see README.md).
