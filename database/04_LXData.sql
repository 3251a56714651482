-- LXData and LXTempData: the LX user database and its temp database (the seeded LX user's
-- active databases). No tables yet; later issues add what their jobs need.

DROP DATABASE IF EXISTS LXData;
CREATE DATABASE LXData CHARACTER SET utf8mb4;
DROP DATABASE IF EXISTS LXTempData;
CREATE DATABASE LXTempData CHARACTER SET utf8mb4;
