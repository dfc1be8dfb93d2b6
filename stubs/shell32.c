/* Stand-in for shell32.dll on machines without Windows: SHGetPathFromIDList alone, built as
 * libshell32.so so that Mono finds it for DllImport("shell32.dll"). An item ID list here is a
 * run of SHITEMIDs, each a 2-byte little-endian size that counts those two bytes, then the rest
 * of that size as one path element's name; a size of 0 ends the list. */

int SHGetPathFromIDList(const unsigned char *pidl, char *path)
{
    int length = 0;
    for (int size; (size = pidl[0] | pidl[1] << 8) != 0; pidl += size) {
        path[length++] = '/';
        for (int i = 2; i < size; i++)
            path[length++] = (char)pidl[i];
    }
    path[length] = '\0';
    return length > 0;
}
