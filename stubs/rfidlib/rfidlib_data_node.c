/* Stand-in for the RFID library's data node DLL rfidlib_data_node.dll, built as
   librfidlib_data_node.so, which Mono loads: it gives its own version and destroys nothing. */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

#define VERSION "1.0.0 (stand-in)"

/* Writes the version, cut to size - 1 characters, and returns its length. */
uint32_t DNODE_GetLibVersion(char *buf, uint32_t size)
{
    if (size == 0) return 0;
    snprintf(buf, size, "%s", VERSION);
    return (uint32_t)strlen(buf);
}

int32_t DNODE_Destroy(uintptr_t dn)
{
    return 0;
}
