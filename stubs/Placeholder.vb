' Stand-ins for outside components; see README.md.
