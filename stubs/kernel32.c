/* Stands in for the Windows API functions of kernel32.dll that Form2 declares, over POSIX calls.
 * A handle is a file descriptor and -1 is INVALID_HANDLE_VALUE. Mono passes the file name of
 * CreateFileW (declared Auto) as UTF-8. A file here has one stream: BackupRead shows its data as
 * stream 1 with no name, behind a 20-byte header. Form2 declares the context as a 32-bit Integer,
 * too small for a position in a large file, so the position is kept here for each handle and the
 * context only marks that a walk has begun (0 starts a new one). */
#include <fcntl.h>
#include <stdint.h>
#include <string.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <unistd.h>

#define GENERIC_READ 0x80000000u
#define GENERIC_WRITE 0x40000000u
#define TRUNCATE_EXISTING 5
#define HEADER_SIZE 20

intptr_t CreateFileW(const char *name, uint32_t access, int share, void *security, int disposition, int flags, void *template_file)
{
    int mode = (access & GENERIC_READ) && (access & GENERIC_WRITE) ? O_RDWR : (access & GENERIC_WRITE) ? O_WRONLY : O_RDONLY;
    int fd = open(name, mode | (disposition == TRUNCATE_EXISTING ? O_TRUNC : 0));
    /* Share mode 0 opens the file for this handle alone. */
    if (fd >= 0 && share == 0 && flock(fd, LOCK_EX | LOCK_NB) != 0) {
        close(fd);
        return -1;
    }
    return fd;
}

int WriteFile(intptr_t file, const void *buffer, int count, int *written, void *overlapped)
{
    ssize_t done = write((int)file, buffer, count);
    *written = done < 0 ? 0 : (int)done;
    return done == count;
}

int FlushFileBuffers(intptr_t file)
{
    return fsync((int)file) == 0;
}

int SetFilePointer(intptr_t file, int low, int *high, int method)
{
    off_t target = high ? (off_t)(((uint64_t)(uint32_t)*high << 32) | (uint32_t)low) : low;
    off_t done = lseek((int)file, target, method);
    if (high)
        *high = done < 0 ? -1 : (int)(done >> 32);
    return done < 0 ? -1 : (int)(uint32_t)done;
}

int CloseHandle(intptr_t file)
{
    return close((int)file) == 0;
}

static uint64_t positions[65536];

static uint64_t *position_of(intptr_t file, uint32_t *context)
{
    uint64_t *position = &positions[file & 0xFFFF];
    if (*context == 0)
        *position = 0;
    *context = 1;
    return position;
}

static off_t stream_size(intptr_t file)
{
    struct stat info;
    return fstat((int)file, &info) == 0 ? info.st_size : 0;
}

int BackupRead(intptr_t file, uint8_t *buffer, int count, int *read_count, int abort, int security, uint32_t *context)
{
    uint64_t size = stream_size(file);
    uint64_t total = HEADER_SIZE + size;
    uint32_t header[5] = {1, 0, (uint32_t)size, (uint32_t)(size >> 32), 0};
    uint64_t *position = position_of(file, context);
    int done = 0;
    *read_count = 0;
    if (abort) {
        *context = 0;
        return 1;
    }
    while (done < count && *position < total) {
        if (*position < HEADER_SIZE) {
            int part = HEADER_SIZE - *position < (uint64_t)(count - done) ? HEADER_SIZE - *position : count - done;
            memcpy(buffer + done, (uint8_t *)header + *position, part);
            done += part;
            *position += part;
        } else {
            ssize_t part = pread((int)file, buffer + done, count - done, *position - HEADER_SIZE);
            if (part <= 0)
                break;
            done += part;
            *position += part;
        }
    }
    *read_count = done;
    return 1;
}

int BackupSeek(intptr_t file, int low, int high, int *seeked_low, int *seeked_high, uint32_t *context)
{
    uint64_t wanted = ((uint64_t)(uint32_t)high << 32) | (uint32_t)low;
    uint64_t *position = position_of(file, context);
    uint64_t left = HEADER_SIZE + stream_size(file) - *position;
    uint64_t moved = wanted < left ? wanted : left;
    *position += moved;
    *seeked_low = (int)(uint32_t)moved;
    *seeked_high = (int)(moved >> 32);
    return moved == wanted;
}
