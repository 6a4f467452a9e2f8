/* Stand-in for the ISO 15693 tag library rfidlib_aip_iso15693.dll, built as
   librfidlib_aip_iso15693.so, which Mono loads. No reader is attached: it keeps one tag's memory,
   28 blocks of 4 bytes, for as long as the program runs, whatever reader and tag handles it is
   given. Returns 0, or -1 for a block outside the tag or a buffer too small. */
#include <stdint.h>
#include <string.h>

#define BLOCKS 28
#define BLOCK_SIZE 4

static uint8_t memory[BLOCKS][BLOCK_SIZE];

int ISO15693_ReadMultiBlocks(uintptr_t hreader, uintptr_t htag, int read_sec_sta, uint32_t blk_addr,
                             uint32_t num_to_read, uint32_t *num_read, uint8_t *buf, uint32_t size,
                             uint32_t *bytes_read)
{
    uint32_t i, step = BLOCK_SIZE + (read_sec_sta ? 1 : 0), n = 0;
    *num_read = 0;
    *bytes_read = 0;
    if (blk_addr + num_to_read > BLOCKS || num_to_read * step > size) return -1;
    for (i = 0; i < num_to_read; i++) {
        if (read_sec_sta) buf[n++] = 0; /* security status: not locked */
        memcpy(buf + n, memory[blk_addr + i], BLOCK_SIZE);
        n += BLOCK_SIZE;
    }
    *num_read = num_to_read;
    *bytes_read = n;
    return 0;
}

int ISO15693_WriteSingleBlock(uintptr_t hreader, uintptr_t htag, uint32_t blk_addr,
                              const uint8_t *data, uint32_t bytes)
{
    if (blk_addr >= BLOCKS || bytes != BLOCK_SIZE) return -1;
    memcpy(memory[blk_addr], data, BLOCK_SIZE);
    return 0;
}
